/*
 * Prints invoice pages in three layouts (a standard full page, a cut form and a small form) and
 * the recipient address block, all through the shared Printing helper drawing on the print
 * argument e. PrintSTDformData and PrintcutformData follow the same path. Each prints an optional
 * letterhead, gets the document name from InvoiceStatus and draws its matching *Boxs frame or only
 * a divider rule. It then centres the title held in invModule.Rub and hands off to
 * printinvoicebody with a vertical limit in invModule.Q. Footer text is printed only when Q is
 * non-zero after the body returns. Data comes from invModule records (CompSetup0, IvTopRec0,
 * custrec0, HEAD0, AllSetup0). Font, colour and pen settings live on Printing and carry over
 * between calls, so each routine sets what it needs before printing.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using RareFind.DigitalDocumentCreation;
using System;
using System.Drawing;
using System.Windows.Forms;

namespace xmlToInv
{
    public partial class mainform : Form
    {
        #region print address
        /// <summary>
        /// Prints the recipient's name, optional contact, a two- or three-line address and a
        /// phone/fax/mobile row. The incoming T and L are never read: both are set before use. On
        /// return T is 337 and L holds the last horizontal advance, so the caller sees those values
        /// through the refs.
        /// </summary>
        private void print1address(object e, ref int T, ref int L)
        {
            L = 5;
            T = 225;
            Printing.PFontSize = 12;
            Printing.PFontName = "Times New Roman";
            Printing.PFontBold = false;
            Printing.PFontItalic = false;
            // The first line sits at 230, and each later line is 18 below the previous one.
            T = T + 5;
            string Temp;
            Temp = "To: ";
            Printing.PrintText(ref e, ref Temp, 65, T, true);
            // With a blank first name only the surname field is printed. Otherwise the two are
            // joined with two spaces at x 100, after the "To: " label at x 65.
            if (Strings.Trim(invModule.IvTopRec0.first0) == "")
            {
                Temp = Strings.Trim(invModule.IvTopRec0.name0);
                Printing.PrintText(ref e, ref Temp, 100, T, true);
            }
            else
            {
                Temp = Strings.Trim(invModule.IvTopRec0.first0) + "  " + Strings.Trim(invModule.IvTopRec0.name0);
                Printing.PrintText(ref e, ref Temp, 100, T, true);
            }

            //address clientphone
            if (Strings.Trim(invModule.IvTopRec0.contact0) != "")
            {
                // The contact line is added only when non-blank, so an empty contact leaves no
                // gap.
                T = T + 18;
                Temp = Strings.Trim(invModule.IvTopRec0.contact0);
                Printing.PrintText(ref e, ref Temp, 100, T, true);
            }

            T = T + 18;
            // Conversion.Val returns 0 for an empty or non-numeric tag, so only a tag that reads
            // as a non-zero number switches to the D-prefixed address fields. For example, "0" or
            // "" prints add0/city0/post0, while "1" prints Dadd0/Dcity0/Dpost0.
            if (Conversion.Val(invModule.IvTopRec0.add2tag0) == 0d)
            {
                Temp = Strings.Trim(invModule.IvTopRec0.add0);
                Printing.PrintText(ref e, ref Temp, 100, T, true);
                T = T + 18;
                Temp = Strings.Trim(invModule.IvTopRec0.city0);
                // The width is measured in the current 12-point font. A city wider than 300 pushes
                // the postcode to its own line at x 350; otherwise the postcode follows the city
                // after two spaces. Trace with no contact and a short city: name at 230, street at
                // 248, city and postcode at 266.
                if (Printing.TextWidth(ref e, ref Temp) > 300f)
                {
                    string dummy;
                    dummy = Strings.Trim(invModule.IvTopRec0.city0);
                    Printing.PrintText(ref e, ref dummy, 100, T, true);
                    T = T + 18;
                    dummy = Strings.Trim(invModule.IvTopRec0.post0);
                    Printing.PrintText(ref e, ref dummy, 350, T, true);
                }
                else
                {
                    string dummy;
                    dummy = Strings.Trim(invModule.IvTopRec0.city0) + "  " + Strings.Trim(invModule.IvTopRec0.post0);
                    Printing.PrintText(ref e, ref dummy, 100, T, true);
                }
            }
            else
            {
                string dummy;
                dummy = Strings.Trim(invModule.IvTopRec0.Dadd0);
                Printing.PrintText(ref e, ref dummy, 100, T, true);
                T = T + 18;
                dummy = Strings.Trim(invModule.IvTopRec0.Dcity0);
                // The same width rule applies to the D-prefixed city and postcode.
                if (Printing.TextWidth(ref e, ref dummy) > 300f)
                {
                    Temp = Strings.Trim(invModule.IvTopRec0.Dcity0);
                    Printing.PrintText(ref e, ref Temp, 100, T, true);
                    T = T + 18;
                    dummy = Strings.Trim(invModule.IvTopRec0.Dpost0);
                    Printing.PrintText(ref e, ref dummy, 350, T, true);
                }
                else
                {
                    dummy = Strings.Trim(invModule.IvTopRec0.Dcity0) + "  " + Strings.Trim(invModule.IvTopRec0.Dpost0);
                    Printing.PrintText(ref e, ref dummy, 100, T, true);
                }
            }

            // T is reset to an absolute position, so the phone row lands at the same height
            // however many address lines were printed above it. With all three numbers present:
            // phone at x 31, fax at 205, mobile at 355. With the phone blank: fax at 25, mobile at
            // 175.
            T = 337;
            L = 25;
            Printing.PFontSize = 10;
            if (Strings.Trim(invModule.IvTopRec0.ph0) != "")
            {
                string dummy;
                dummy = "Client Ph " + Strings.Trim(invModule.IvTopRec0.ph0);
                Printing.PrintText(ref e, ref dummy, L + 6, T, true);
                L = L + 180;
            }
            if (Strings.Trim(invModule.IvTopRec0.fax0) != "")
            {
                string dummy;
                dummy = "Fax " + Strings.Trim(invModule.IvTopRec0.fax0);
                Printing.PrintText(ref e, ref dummy, L, T, true);
                L = L + 150;
            }
            if (Strings.Trim(invModule.IvTopRec0.MOB0) != "")
            {
                string dummy;
                dummy = "Mob " + Strings.Trim(invModule.IvTopRec0.MOB0);
                Printing.PrintText(ref e, ref dummy, L, T, true);
            }
            // The font is left at 11 points for whatever the caller prints next.
            Printing.PFontSize = 11;
        }
        #endregion print address

        /// <summary>
        /// Draws the frame of the full-page layout: title box, one or two address boxes, the
        /// despatch grid, the item lines box with column rules, the debit totals grid and the
        /// comment box. ivname is used only to choose the address-box variant. On return the colour
        /// is black, the font Times New Roman 8 points and the pen width 0.5.
        /// </summary>
        public void PrintSTDformBoxs(object e, string ivname)
        {
            // box lines
            string Temp;
            // The blue colour persists for every box drawn below until it is reset to black at the
            // end.
            if (Conversion.Val(invModule.CompSetup0.blueBox0) == 1d)
                Printing.PForeColor = Color.RoyalBlue;
            Printing.PDrawWidth = 0.8f;
            // HEAD0[1].width0 and height0 act as the x and y of the 255-wide title box. The data
            // routines centre the title text from the same values, so box and text move together.
            Printing.PrintRectangle(ref e, (int)Math.Round(Conversion.Val(invModule.HEAD0[1].width0)), (int)Math.Round(Conversion.Val(invModule.HEAD0[1].height0)), 255, 34, 0, 5); //Invoice
            // The comparison is case-sensitive, so only the exact name "Statement" forces the
            // single address box. The & operator evaluates both sides.
            if (Conversion.Val(invModule.CompSetup0.TwoAddress0) == 1d & Operators.CompareString(ivname, "Statement", false) != 0)
            {
                Printing.PrintRectangle(ref e, 15, 184, 460, 74, 0, 5); //Address box 1
                Printing.PrintRectangle(ref e, 15, 260, 460, 74, 0, 5); //Address box 2
                Printing.PFontName = "Times New Roman";
                Printing.PFontSize = 8;
                // The small markers are printed at x -4, at the left page edge beside the address
                // area and lower down the page.
                Temp = "2>";
                Printing.PrintText(ref e, ref Temp, -4, 405, true);
                Temp = "2>";
                Printing.PrintText(ref e, ref Temp, -4, 780, true);
                Temp = "1>";
                Printing.PrintText(ref e, ref Temp, -4, 329, true);
                Temp = "1>";
                Printing.PrintText(ref e, ref Temp, -4, 755, true);
            }
            else
            {
                Printing.PrintRectangle(ref e, 15, 225, 455, 100, 0, 5); //Address box
                Printing.PFontName = "Times New Roman";
                Printing.PFontSize = 10;
                Temp = ">";
                Printing.PrintText(ref e, ref Temp, -4, 370, true);
                Temp = ">";
                Printing.PrintText(ref e, ref Temp, -4, 780, true);
            }
            // The rules at 225, 250, 275, 300 and 325, with the divider at x 630, split the
            // 200–350 despatch box into six rows of two cells.
            Printing.PrintRectangle(ref e, 485, 200, 285, 150, 0, 0); //desp. Box
            Printing.PDrawWidth = 0.4f;
            Printing.PrintLine(ref e, 485, 225, 770, 225);
            Printing.PrintLine(ref e, 485, 250, 770, 250);
            Printing.PrintLine(ref e, 485, 275, 770, 275);
            Printing.PrintLine(ref e, 485, 300, 770, 300);
            Printing.PrintLine(ref e, 485, 325, 770, 325);
            Printing.PrintLine(ref e, 630, 200, 630, 350);
            Printing.PDrawWidth = 0.8f;
            // The lines box runs from 367 down to 845. The column rules start at 380, below the
            // product header strip drawn at 357–378.
            Printing.PrintRectangle(ref e, 15, 367, 755, 478, 0, 0); //lines box
            Printing.PDrawWidth = 0.4f;
            Printing.PrintLine(ref e, 75, 380, 75, 845);
            Printing.PrintLine(ref e, 550, 380, 550, 845);
            Printing.PrintLine(ref e, 630, 380, 630, 845);
            Printing.PrintLine(ref e, 675, 380, 675, 845);
            Printing.PDrawWidth = 0.8f;
            Printing.PrintRectangle(ref e, 20, 357, 742, 21, 0, 4); //product line box
            // The debit box starts at 845, where the lines box ends, and reaches 975. Rules every
            // 26 give five rows, and x 630 splits label from value.
            Printing.PrintRectangle(ref e, 460, 845, 310, 130, 0, 0);  //debit
            Printing.PDrawWidth = 0.4f;
            Printing.PrintLine(ref e, 460, 871, 770, 871);
            Printing.PrintLine(ref e, 460, 897, 770, 897);
            Printing.PrintLine(ref e, 460, 923, 770, 923);
            Printing.PrintLine(ref e, 460, 949, 770, 949);
            Printing.PrintLine(ref e, 630, 845, 630, 975);
            Printing.PDrawWidth = 0.8f;
            // The 855–895 strip of the comment box is cut into three cells at x 158 and 301.
            // PrintSTDformData centres the spare field in the first cell and the code word in the
            // second.
            Printing.PrintRectangle(ref e, 15, 855, 430, 117, 0, 5);  //comment box
            Printing.PDrawWidth = 0.4f;
            Printing.PrintLine(ref e, 15, 895, 445, 895);
            Printing.PrintLine(ref e, 158, 855, 158, 895);
            Printing.PrintLine(ref e, 301, 855, 301, 895);
            Printing.PDrawWidth = 0.5f;
            Printing.PFontSize = 5; //software ownership
            Temp = "Software Copyright www.invoicesoftware.example";
            Printing.PrintText(ref e, ref Temp, 0, 1095, true); //software ownership
            Printing.PFontSize = 10;
            Printing.PFontName = "Times New Roman";
            // The colour returns to black. The final font size assignment leaves 8 points in
            // effect.
            Printing.PForeColor = ColorTranslator.FromOle(0x0);
            Printing.PFontSize = 8;
        }

        /// <summary>
        /// Prints one page of the full layout. It draws the letterhead and frame, centres the
        /// title, lets printinvoicebody fill the lines up to Q = 815, and then prints the footer
        /// text unless Q came back zero.
        /// </summary>
        public void PrintSTDformData(object e)
        {
            // InvoiceStatus fills Temp before the box routine is called, so the box routine gets
            // the document's name.
            string Temp = " ";
            string dummy;
            int dummylen;
            int space;

            //printletterhead
            if (Conversion.Val(invModule.CompSetup0.printLhead0) == 1d | invModule.exportboxs == 1)
                PrintLetterhead(e);
            // The document name left in Temp is also inserted into the loyalty message further
            // down.
            InvoiceStatus(ref Temp); //this strval is file name for Rub eg Invoice or Statement
            // Boxes are drawn when either setting is 1. When neither is, the two-address setup
            // still gets a single rule at y 256 between the two address areas, and its colour is
            // reset to black straight after.
            if (Conversion.Val(invModule.CompSetup0.printBox0) == 1d | invModule.exportboxs == 1)
                PrintSTDformBoxs(e, Temp); //create boxs
            else if (Conversion.Val(invModule.CompSetup0.TwoAddress0) == 1d)
                {
                Printing.PDrawWidth = 0.8f;
                if (Conversion.Val(invModule.CompSetup0.blueBox0) == 1d)
                    Printing.PForeColor = Color.RoyalBlue;
                Printing.PrintLine(ref e, 20, 256, 465, 256);
                Printing.PForeColor = ColorTranslator.FromOle(0x0);
            }

            //setting font for invoice rub
            Printing.PFontName = "Times New Roman";
            // The title font is fixed here because the box routine leaves a different font and
            // colour.
            Printing.PFontSize = 16;
            Printing.PFontBold = true;
            Printing.PFontItalic = false;
            Printing.PFontUnderline = false;
            Printing.PForeColor = ColorTranslator.FromOle(0x0); //black

            //printing the invoice rub
            dummylen = (int)Math.Round(Printing.TextWidth(ref e, ref invModule.Rub));
            // Centres Rub in a 250-wide span starting at the title box's x, placed 5 below the box
            // top. For example, width0 = 500 with a text width of 80 gives x = 500 + 85 = 585.
            Printing.PrintText(ref e, ref invModule.Rub, (int)Math.Round(Conversion.Val(invModule.HEAD0[1].width0) + (250 - dummylen) / 2d), (int)Math.Round(Conversion.Val(invModule.HEAD0[1].height0)) + 5, true);
            // Q is passed by ref, so printinvoicebody can change it. After the call, zero takes
            // the page-count branch; any other value prints the footer and resets pageNum to 0.
            invModule.Q = 815; //check if space available
            printinvoicebody(e, Temp, ref invModule.Q); //print body
            if (invModule.Q == 0)
            {//just one page print
                invModule.pageNum = invModule.pageNum + 1;
            }
            else
            {
                // This early return restores a plain 10-point Times New Roman font, so the next
                // page does not inherit the bold 16-point title font.
                if (invModule.P == 2) { Printing.PFontSize = 10; Printing.PFontName = "Times New Roman"; Printing.PFontBold = false; Printing.PFontItalic = false; invModule.pageNum = 0; return; } //user choose to cancel the invoice
                Printing.PFontSize = 10;

                // 860 is the baseline inside the comment box's top strip. Labels print at 860 and
                // their values at 876.
                space = 860;
                if (Operators.CompareString(invModule.CompSetup0.PrintSpare0, "1", false) == 0 & Operators.CompareString(Strings.Trim(invModule.IvTopRec0.spare10), "", false) != 0)
                {
                    float TextCenter = 140f;
                    dummy = Strings.Trim(invModule.AllSetup0.InvSpareName0);
                    // Centres the text in a 140-wide cell starting at x 15: x = 15 + (140 −
                    // width)/2. A width of 60 gives x 55. Text wider than 140 gives a negative
                    // offset and starts left of 15.
                    dummylen = (int)Math.Round((TextCenter - Printing.TextWidth(ref e, ref dummy)) / 2);
                    dummy = Strings.Trim(invModule.AllSetup0.InvSpareName0);
                    Printing.PrintText(ref e, ref dummy, 15 + dummylen, space, true);

                    float TextCenter2 = 140f;
                    dummy = Strings.Trim(invModule.IvTopRec0.spare10);
                    dummylen = (int)Math.Round((TextCenter2 - Printing.TextWidth(ref e, ref dummy)) / 2);
                    dummy = Strings.Trim(invModule.IvTopRec0.spare10);
                    Printing.PrintText(ref e, ref dummy, 15 + dummylen, space + 16, true);
                }

                //print loyalty point
                if (Operators.CompareString(invModule.custrec0.pointYN0, "1", false) == 0)
                {
                    // The loyalty line prints at 829, just above the 845 bottom of the lines box.
                    Printing.PFontSize = 10;
                    Printing.PFontBold = true;
                    // Status "P" shows only the account balance. Otherwise the invoice's own
                    // points and the document name are added, e.g. "Loyalty  Points Available =
                    // 120 + 15 This Invoice When Paid".
                    if (Operators.CompareString(invModule.IvTopRec0.Stat0, "P", false) == 0)
                    {
                        dummy = "Your Available Loyalty Points = " + Strings.Trim(invModule.custrec0.pointBAL0);
                        Printing.PrintText(ref e, ref dummy, 85, space - 31, true);
                    }
                    else
                    {
                        dummy = "Loyalty  Points Available = " + Strings.Trim(invModule.custrec0.pointBAL0) + " + " + Strings.Trim(invModule.IvTopRec0.pointBAL0) + " This " + Temp + " When Paid";
                        Printing.PrintText(ref e, ref dummy, 24, space - 31, true);
                    }
                    Printing.PFontBold = false;
                }
                //print code word
                if (Operators.CompareString(invModule.CompSetup0.PrintCode0, "1", false) == 0 & Operators.CompareString(Strings.Trim(invModule.IvTopRec0.code0), "", false) != 0)
                {
                    float TextCenter = 140f;
                    dummy = Strings.Trim(invModule.AllSetup0.InvCodeName0);
                    dummylen = (int)Math.Round((TextCenter - Printing.TextWidth(ref e, ref dummy)) / 2);
                    dummy = Strings.Trim(invModule.AllSetup0.InvCodeName0);
                    // The code word is centred the same way as the spare field, but in the second
                    // cell starting at x 160.
                    Printing.PrintText(ref e, ref dummy, 160 + dummylen, space, true);

                    float TextCenter2 = 140f;
                    dummy = Strings.Trim(invModule.IvTopRec0.code0);
                    dummylen = (int)Math.Round((TextCenter2 - Printing.TextWidth(ref e, ref dummy)) / 2);
                    dummy = Strings.Trim(invModule.IvTopRec0.code0);
                    Printing.PrintText(ref e, ref dummy, 160 + dummylen, space + 16, true);
                }

                // A value of 1 adds the bold goods-received block in the comment box, at 920 and
                // 945, with the signature label at x 180. Both branches reset pageNum to 0.
                if (invModule.P == 1)
                { //delivery slip
                    Printing.PFontBold = true;
                    dummy = "GOODS RECEIVED";
                    Printing.PrintText(ref e, ref dummy, 25, 920, true);
                    dummy = "Date";
                    Printing.PrintText(ref e, ref dummy, 25, 945, true);
                    dummy = "Signature    ";
                    Printing.PrintText(ref e, ref dummy, 180, 945, true);
                    invModule.pageNum = 0;
                    Printing.PFontBold = false;
                }
                else
                {
                    // The non-slip branch ends with a plain 10-point Times New Roman font.
                    Printing.PFontBold = true;

                    space = 945;

                    Printing.PFontSize = 10;
                    Printing.PFontName = "Times New Roman";
                    Printing.PFontBold = false;
                    Printing.PFontItalic = false;
                    invModule.pageNum = 0;
                }
            }
        }
        /// <summary>
        /// Draws the cut-form frame. It matches the standard layout down to the despatch grid, then
        /// uses a shorter lines box and debit strip. A dotted line at 765 separates a lower section
        /// holding the terms, tax, comment and balance boxes.
        /// </summary>
        public void PrintcutformBoxs(object e, string ivname)
        {
            string Temp;

            //box lines
            if (Conversion.Val(invModule.CompSetup0.blueBox0) == 1d)
                Printing.PForeColor = Color.RoyalBlue;
            Printing.PDrawWidth = 0.8f;
            Printing.PrintRectangle(ref e, (int)Math.Round(Conversion.Val(invModule.HEAD0[1].width0)), (int)Math.Round(Conversion.Val(invModule.HEAD0[1].height0)), 255, 34, 0, 5); //Invoice
            // Unlike the standard frame, only the upper set of address markers is printed.
            if (Conversion.Val(invModule.CompSetup0.TwoAddress0) == 1d & Operators.CompareString(ivname, "Statement", false) != 0)
            {
                Printing.PrintRectangle(ref e, 15, 184, 460, 74, 0, 5); //Address box 1
                Printing.PrintRectangle(ref e, 15, 260, 460, 74, 0, 5); //Address box 2
                Printing.PFontName = "Times New Roman";
                Printing.PFontSize = 8;
                Temp = "2>";
                Printing.PrintText(ref e, ref Temp, -4, 405, true);
                Temp = "1>";
                Printing.PrintText(ref e, ref Temp, -4, 329, true);
            }
            else
            {
                Printing.PrintRectangle(ref e, 15, 225, 455, 100, 0, 5); //Address box
                Printing.PFontName = "Times New Roman";
                Printing.PFontSize = 10;
                Temp = ">";
                Printing.PrintText(ref e, ref Temp, -4, 370, true);
            }
            Printing.PrintRectangle(ref e, 485, 200, 285, 150, 0, 0); //desp. Box
            Printing.PDrawWidth = 0.4f;
            Printing.PrintLine(ref e, 485, 225, 770, 225);
            Printing.PrintLine(ref e, 485, 250, 770, 250);
            Printing.PrintLine(ref e, 485, 275, 770, 275);
            Printing.PrintLine(ref e, 485, 300, 770, 300);
            Printing.PrintLine(ref e, 485, 325, 770, 325);
            Printing.PrintLine(ref e, 630, 200, 630, 350);
            Printing.PDrawWidth = 0.8f;
            // The lines box ends at 720, 125 higher than the standard one, and its column rules
            // stop there too.
            Printing.PrintRectangle(ref e, 15, 367, 755, 353, 0, 0); //lines box
            Printing.PDrawWidth = 0.4f;
            Printing.PrintLine(ref e, 75, 380, 75, 720);
            Printing.PrintLine(ref e, 550, 380, 550, 720);
            Printing.PrintLine(ref e, 630, 380, 630, 720);
            Printing.PrintLine(ref e, 675, 380, 675, 720);
            Printing.PDrawWidth = 0.8f;
            // The debit area is a single 720–760 row split at x 630.
            Printing.PrintRectangle(ref e, 460, 720, 310, 40, 0, 0); //debit
            Printing.PrintLine(ref e, 630, 720, 630, 760);
            Printing.PDrawWidth = 0.8f;
            Printing.PrintRectangle(ref e, 20, 357, 742, 21, 0, 4); //product line box
            Printing.PDrawWidth = 0.4f;

            // The dotted line runs from x 15 to 800, past the 770 right edge of the boxes. Every
            // box drawn after it lies below 765.
            Printing.PrintdotLine(ref e, 15, 765, 800, 765);

            Printing.PDrawWidth = 0.8f;
            // The terms box spans 770–880. Its 770–810 strip is divided into three cells at x 158
            // and 301, the same grid as the standard comment box.
            Printing.PrintRectangle(ref e, 15, 770, 430, 110, 0, 5);  //terms box
            Printing.PDrawWidth = 0.4f;
            Printing.PrintLine(ref e, 15, 810, 445, 810);
            Printing.PrintLine(ref e, 158, 770, 158, 810);
            Printing.PrintLine(ref e, 301, 770, 301, 810);
            Printing.PDrawWidth = 0.8f;

            // The tax box's rule at 855 splits it into an 85-high upper part and a 25-high lower
            // row. The divider at x 630 separates labels from values.
            Printing.PrintRectangle(ref e, 460, 770, 310, 110, 0, 0); //tax
            Printing.PDrawWidth = 0.4f;
            Printing.PrintLine(ref e, 460, 855, 770, 855);
            Printing.PrintLine(ref e, 630, 770, 630, 880);
            Printing.PDrawWidth = 0.8f;
            // The comment and balance boxes sit side by side from 995 to 1085.
            Printing.PrintRectangle(ref e, 15, 995, 430, 90, 0, 5);  //comment box
            Printing.PrintRectangle(ref e, 460, 995, 310, 90, 0, 0); //balance
            Printing.PDrawWidth = 0.5f;
            Printing.PFontSize = 5; //software ownership
            Temp = "Software Copyright www.invoicesoftware.example";
            Printing.PrintText(ref e, ref Temp, 0, 1095, true); //software ownership
            // Clears the Visual Basic Err state before the marker attempt, so only an error raised
            // inside the try is recorded.
            ProjectData.ClearProjectError();
            try
            {
                Printing.PFontSize = 12;
                // Prints "#" in Wingdings at 753, just above the dotted line. On success the font
                // name stays Wingdings; PrintcutformData sets Times New Roman straight after this
                // routine returns. If this printing throws, the catch prints ">" in Times New
                // Roman at the same spot, records the exception in Err and then clears it.
                Printing.PFontName = "Wingdings";
                Temp = "#";
                Printing.PrintText(ref e, ref Temp, -4, 753, true);
                Printing.PFontSize = 10;
                Printing.PForeColor = ColorTranslator.FromOle(0x0);
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Printing.PFontSize = 10;
                Printing.PFontName = "Times New Roman";
                Temp = ">";
                Printing.PrintText(ref e, ref Temp, -4, 753, true);
                Printing.PForeColor = ColorTranslator.FromOle(0x0);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Prints one page of the cut layout, following the same sequence as PrintSTDformData with
        /// a lower body limit. Its footer shows the document number, account number and account
        /// name, plus an optional goods-received block.
        /// </summary>
        public void PrintcutformData(object e)
        {
            string Temp = " ";
            int dummylen;
            int space;

            //printletterhead
            if (Conversion.Val(invModule.CompSetup0.printLhead0) == 1d | invModule.exportboxs == 1)
                PrintLetterhead(e);
            InvoiceStatus(ref Temp); //this strval is file name for Rub eg Invoice or Statement
            if (Conversion.Val(invModule.CompSetup0.printBox0) == 1d | invModule.exportboxs == 1)
                PrintcutformBoxs(e, Temp); //create boxs
            else if (Conversion.Val(invModule.CompSetup0.TwoAddress0) == 1d)
                {
                Printing.PDrawWidth = 0.8f;
                if (Conversion.Val(invModule.CompSetup0.blueBox0) == 1d)
                    Printing.PForeColor = Color.RoyalBlue;
                Printing.PrintLine(ref e, 20, 256, 465, 256);
                Printing.PForeColor = ColorTranslator.FromOle(0x0);
            }

            //setting font for invoice rub
            Printing.PFontName = "Times New Roman";
            Printing.PFontSize = 16;
            Printing.PFontBold = true;
            Printing.PFontItalic = false;
            Printing.PFontUnderline = false;
            Printing.PForeColor = ColorTranslator.FromOle(0x0); //black

            //printing the invoice rub
            dummylen = (int)Math.Round(Printing.TextWidth(ref e, ref invModule.Rub));
            Printing.PrintText(ref e, ref invModule.Rub, (int)Math.Round(Conversion.Val(invModule.HEAD0[1].width0) + (250 - dummylen) / 2d), (int)Math.Round(Conversion.Val(invModule.HEAD0[1].height0)) + 5, true);
            // The limit is 690 rather than 815, matching the lines box that here ends at 720
            // instead of 845.
            invModule.Q = 690; //check if space available
            printinvoicebody(e, Temp, ref invModule.Q); //print body
            if (invModule.Q == 0)
            {//just one page print
                invModule.pageNum = invModule.pageNum + 1;
            }
            else
            {
                // Same early return as the standard form: the font is reset and pageNum set to 0.
                if (invModule.P == 2) { Printing.PFontSize = 10; Printing.PFontName = "Times New Roman"; Printing.PFontBold = false; Printing.PFontItalic = false; invModule.pageNum = 0; return; } //user choose to cancel the invoice
                Printing.PFontSize = 10;

                //print invoice no. company name
                space = 813;

                // The footer lines print at 813 and 828, below the dotted line and above the terms
                // box.
                Printing.PFontSize = 10;
                // Val of an empty or alphabetic prefix is 0, so that number is just prefix plus
                // record number. A prefix that reads as a non-zero number, such as "12", also
                // appends datedash0, characters three and four of dateyear0, the month and the
                // day.
                if (Conversion.Val(invModule.IvTopRec0.IPre0) == 0d)
                    invModule.Rub = invModule.IvTopRec0.IPre0 + Strings.Trim(invModule.IvTopRec0.recordnum0);
                else
                    invModule.Rub = invModule.IvTopRec0.IPre0 + Strings.Trim(invModule.IvTopRec0.recordnum0) + invModule.datedash0 + Strings.Mid(invModule.dateyear0, 3, 2) + invModule.datemonth0 + invModule.dateday0;
                // Temp still holds the document name from InvoiceStatus, so this text begins with
                // it. Rub is overwritten after the title has already been printed, and it keeps
                // the new value once this method ends.
                Temp = Temp + " No. = " + invModule.Rub + "     Account No. = " + Strings.Trim(invModule.IvTopRec0.Actnum0);
                Printing.PrintText(ref e, ref Temp, 18, space, true);
                // name0 is printed untrimmed, unlike the other fields here.
                Temp = "Account Name = " + invModule.IvTopRec0.name0;
                Printing.PrintText(ref e, ref Temp, 18, space + 15, true);
                Printing.PFontBold = true;

                //print goods recieved or authorised signatory box
                space = 846;
                Printing.PFontSize = 10;
                // The goods-received block prints at 845 and 862, inside the terms box.
                if (invModule.P == 1)
                { //delivery slip
                    Temp = "GOODS RECEIVED";
                    Printing.PrintText(ref e, ref Temp, 18, 845, true);
                    Temp = "Date";
                    Printing.PrintText(ref e, ref Temp, 18, 862, true);
                    Temp = "Signature    ";
                    Printing.PrintText(ref e, ref Temp, 180, 862, true);
                }
                Printing.PFontBold = false;
                Printing.PFontItalic = false;
                // pageNum is reset and the method returns, so the final font assignment below runs
                // only when Q came back zero.
                invModule.pageNum = 0;
                return;
            }
            Printing.PFontSize = 10;
        }
        /// <summary>
        /// Draws the small-form frame. It matches the standard layout down to the despatch grid,
        /// then ends the lines box at 700 and adds a combined freight and totals box beneath it. No
        /// comment box is drawn.
        /// </summary>
        public void PrintsmallformBoxs(object e, string ivname)
        {
            string Temp;

            //box lines
            if (Conversion.Val(invModule.CompSetup0.blueBox0) == 1d)
                Printing.PForeColor = Color.RoyalBlue;
            Printing.PDrawWidth = 0.8f;
            Printing.PrintRectangle(ref e, (int)Math.Round(Conversion.Val(invModule.HEAD0[1].width0)), (int)Math.Round(Conversion.Val(invModule.HEAD0[1].height0)), 255, 34, 0, 5); //Invoice
            // As in the standard frame, both the upper and lower sets of address markers are
            // printed.
            if (Conversion.Val(invModule.CompSetup0.TwoAddress0) == 1d & Operators.CompareString(ivname, "Statement", false) != 0)
            {
                Printing.PrintRectangle(ref e, 15, 184, 460, 74, 0, 5); //Address box 1
                Printing.PrintRectangle(ref e, 15, 260, 460, 74, 0, 5); //Address box 2
                Printing.PFontName = "Times New Roman";
                Printing.PFontSize = 8;
                Temp = "2>";
                Printing.PrintText(ref e, ref Temp, -4, 405, true);
                Temp = "2>";
                Printing.PrintText(ref e, ref Temp, -4, 780, true);
                Temp = "1>";
                Printing.PrintText(ref e, ref Temp, -4, 329, true);
                Temp = "1>";
                Printing.PrintText(ref e, ref Temp, -4, 755, true);
            }
            else
            {
                Printing.PrintRectangle(ref e, 15, 225, 455, 100, 0, 5); //Address box
                Printing.PFontName = "Times New Roman";
                Printing.PFontSize = 10;
                Temp = ">";
                Printing.PrintText(ref e, ref Temp, -4, 370, true);
                Temp = ">";
                Printing.PrintText(ref e, ref Temp, -4, 780, true);
            }
            Printing.PrintRectangle(ref e, 485, 200, 285, 150, 0, 0); //desp. Box
            Printing.PDrawWidth = 0.4f;
            Printing.PrintLine(ref e, 485, 225, 770, 225);
            Printing.PrintLine(ref e, 485, 250, 770, 250);
            Printing.PrintLine(ref e, 485, 275, 770, 275);
            Printing.PrintLine(ref e, 485, 300, 770, 300);
            Printing.PrintLine(ref e, 485, 325, 770, 325);
            Printing.PrintLine(ref e, 630, 200, 630, 350);
            Printing.PDrawWidth = 0.8f;
            // The lines box covers 367–700, and its column rules stop at 700.
            Printing.PrintRectangle(ref e, 15, 367, 755, 333, 0, 0); //lines box
            Printing.PDrawWidth = 0.4f;
            Printing.PrintLine(ref e, 75, 380, 75, 700);
            Printing.PrintLine(ref e, 550, 380, 550, 700);
            Printing.PrintLine(ref e, 630, 380, 630, 700);
            Printing.PrintLine(ref e, 675, 380, 675, 700);
            Printing.PDrawWidth = 0.8f;
            // The freight box spans 700–810 and is split at x 460. On the left, a 700–740 strip
            // forms three cells at x 163 and 311. On the right, a rule at 785 and a divider at 630
            // make a two-row, two-column totals area.
            Printing.PrintRectangle(ref e, 15, 700, 755, 110, 0, 0); //in out freight box
            Printing.PrintLine(ref e, 460, 700, 460, 810);
            Printing.PDrawWidth = 0.4f;
            Printing.PrintLine(ref e, 15, 740, 460, 740);
            Printing.PrintLine(ref e, 163, 700, 163, 740);
            Printing.PrintLine(ref e, 311, 700, 311, 740);
            Printing.PrintLine(ref e, 460, 785, 770, 785);
            Printing.PrintLine(ref e, 630, 700, 630, 810);
            Printing.PDrawWidth = 0.8f;
            Printing.PrintRectangle(ref e, 20, 357, 742, 21, 0, 4); //product line box
            Printing.PDrawWidth = 0.5f;
            Printing.PFontSize = 5; //software ownership
            Temp = "Software Copyright www.invoicesoftware.example";
            Printing.PrintText(ref e, ref Temp, 15, 1095, true); //software ownership
            Printing.PFontSize = 10;
            Printing.PFontName = "Times New Roman";
            // The routine leaves a 10-point Times New Roman font in black, with the pen width at
            // 0.5.
            Printing.PForeColor = ColorTranslator.FromOle(0x0);
        }
    }
}
