/*
 * Prints one page of a delivery-style document through the Printing helper. The steps are: stamp
 * and save the invoice record, print the address block and optional barcode, print the header
 * labels, then walk item lines until the page is full or the list ends, and finally print the
 * conditions box if one is due. The line cursor invModule.J, pageNum, the scratch string
 * invModule.Rub and the printCond field are shared state that lives beyond one call, so a later
 * call resumes after the last line printed here. The only signal back to the caller is the ref
 * parameter bottom, which is set to 0 when the page ends before the document does.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace xmlToInv
{
	public partial class mainform : Form
	{
		/// <summary>
		/// Item lines are taken from invModule.ivlist0 starting at J + 1 and ending at PageLen0;
		/// bottom is the lowest y position a line may start below without forcing a page break.
		/// </summary>
		private void printinvoicebody(object e, string ivname, ref int bottom)
		{
			// Interleave serves first as a left position, then as the description wrap width, and
			// later as a measured text width; topdown is the running y position.
			int Interleave = 0;
			int topdown = 0;
			// The current date is copied into the invoice only while both the printed flag and the
			// emailed flag evaluate to 0, so a reprint keeps the date it was first issued with.
			if ((Conversion.Val(invModule.IvTopRec0.printStat0) == 0.0) & (Conversion.Val(invModule.IvTopRec0.sentEmail0) == 0.0))
			{
				invModule.IvTopRec0.IDay0 = invModule.dateday0;
				invModule.IvTopRec0.IMonth0 = invModule.datemonth0;
				invModule.IvTopRec0.IYear0 = invModule.dateyear0;
			}
			// The record is marked printed only when P and emailType are both 0.
			if (invModule.P == 0 && invModule.emailType == 0)
			{
				invModule.IvTopRec0.printStat0 = "1";
			}
			// The checked cast throws OverflowException if recordnum0 rounds outside the int
			// range.
			rwmod.saveInvoice(invModule.IvTopRec0.IPre0, checked((int)Math.Round(Conversion.Val(invModule.IvTopRec0.recordnum0))));
			// Both address routines set topdown and Interleave by ref; the values they leave are
			// replaced below before any item line is printed.
			if (Conversion.Val(invModule.CompSetup0.TwoAddress0) == 1.0)
			{
				print2address(RuntimeHelpers.GetObjectValue(e), ref topdown, ref Interleave);
			}
			else
			{
				print1address(RuntimeHelpers.GetObjectValue(e), ref topdown, ref Interleave);
			}
			if (Conversion.Val(invModule.CompSetup0.useXML20) == 1.0)
			{
				// The barcode text joins the trimmed order number and the invoice prefix plus
				// record number, each behind its own bracketed prefix.
				C1BarCode1.Text = "(400)" + Strings.Trim(invModule.IvTopRec0.order0) + "(90)" + invModule.IvTopRec0.IPre0 + Strings.Trim(invModule.IvTopRec0.recordnum0);
				// At this point Rub still holds the document type; Rub is reused as scratch text
				// inside the loop, so this test must stay before the loop.
				if (Operators.CompareString(invModule.Rub, "Pick Slip", TextCompare: false) == 0 || Operators.CompareString(invModule.Rub, "Delivery Docket", TextCompare: false) == 0)
				{
					topdown = 130;
					Interleave = 485;
					// The bitmap is drawn at x 485, y 130, sized 280 by 60.
					Image image = C1BarCode1.GetImage(ImageFormat.Bmp);
					PrintImage(ref e, ref image, Interleave, topdown, 280, 60);
				}
			}
			// Header labels go at x 500 and their values at x 645, on rows 204, 254 and 304.
			string Str = "Purchase Order";
			Printing.PrintText(ref e, ref Str, 500, 204, Reprint: true);
			Str = Strings.Trim(invModule.IvTopRec0.order0);
			Printing.PrintText(ref e, ref Str, 645, 204, Reprint: true);
			// ivname is appended directly, with no separator added.
			Str = "Delivery" + ivname;
			Printing.PrintText(ref e, ref Str, 500, 254, Reprint: true);
			Str = invModule.IvTopRec0.IPre0 + Strings.Trim(invModule.IvTopRec0.recordnum0);
			Printing.PrintText(ref e, ref Str, 645, 254, Reprint: true);
			Str = "Delivery Date";
			Printing.PrintText(ref e, ref Str, 500, 304, Reprint: true);
			// The date is day, separator, month, separator, year, in the invoice's stored order.
			Str = invModule.IvTopRec0.IDay0 + invModule.datedash0 + invModule.IvTopRec0.IMonth0 + invModule.datedash0 + invModule.IvTopRec0.IYear0;
			Printing.PrintText(ref e, ref Str, 645, 304, Reprint: true);
			Printing.PFontSize = 10;
			Str = "Description";
			Printing.PrintText(ref e, ref Str, 210, 360, Reprint: true);
			// noPrintQty0 equal to "1" suppresses both quantity headings and, inside the loop,
			// both quantity columns.
			if (Operators.CompareString(invModule.CompSetup0.noPrintQty0, "1", TextCompare: false) != 0)
			{
				Str = "Qty.Ordered";
				Printing.PrintText(ref e, ref Str, 550, 360, Reprint: true);
				Str = "Qty.Delivered";
				Printing.PrintText(ref e, ref Str, 674, 360, Reprint: true);
			}
			Printing.PFontSize = 10;
			topdown = 395;
			// A narrower description width of 385 leaves room for extra columns. It is chosen when
			// a non-"R" rate invoice prints retail, when bins print, or when P is 2; otherwise the
			// width is 485.
			if ((Operators.CompareString(invModule.IvTopRec0.rate0, "R", TextCompare: false) != 0 & (Operators.CompareString(invModule.CompSetup0.Printretail0, "1", TextCompare: false) == 0)) || Operators.CompareString(invModule.CompSetup0.PrintBin0, "1", TextCompare: false) == 0 || invModule.P == 2)
			{
				Interleave = 385;
			}
			else
			{
				Interleave = 485;
			}
			// J is advanced before each line is read, so J always names the last line handled; a
			// page break leaves J on a line that has already been printed.
			while (invModule.J != checked((int)Math.Round(Conversion.Val(invModule.IvTopRec0.PageLen0))))
			{
				invModule.J = checked(invModule.J + 1);
				// With HideLines0 on and P not 2, lines with a nonzero Sell0 are skipped unless
				// the part number starts with "-". Skipped lines never reach the page-break test.
				if (Conversion.Val(invModule.CompSetup0.HideLines0) == 1.0 & (invModule.P != 2) & (Conversion.Val(invModule.ivlist0[invModule.J].Sell0) != 0.0) && Operators.CompareString(Strings.Mid(invModule.ivlist0[invModule.J].partnum0, 1, 1), "-", TextCompare: false) != 0)
				{
					continue;
				}
				// Lines whose part number or name starts with "|" are dropped, except on "J"
				// status invoices when vlineJobPrint0 is not 1.
				if (Operators.CompareString(invModule.IvTopRec0.Stat0, "J", TextCompare: false) != 0 || Conversion.Val(invModule.CompSetup0.vlineJobPrint0) == 1.0)
				{
					if (Operators.CompareString(Strings.Mid(invModule.ivlist0[invModule.J].partnum0, 1, 1), "|", TextCompare: false) == 0 || Operators.CompareString(Strings.Mid(invModule.ivlist0[invModule.J].partname0, 1, 1), "|", TextCompare: false) == 0)
					{
						continue;
					}
				}
				if (Operators.CompareString(invModule.CompSetup0.noPrintQty0, "1", TextCompare: false) != 0)
				{
					// The same Qty0 value is printed in both the ordered column (x 620) and the
					// delivered column (x 750).
					Printing.PrintText(ref e, ref invModule.ivlist0[invModule.J].Qty0, 620, topdown, Reprint: false);
					Printing.PrintText(ref e, ref invModule.ivlist0[invModule.J].Qty0, 750, topdown, Reprint: false);
				}
				string partnum = Strings.Trim(invModule.ivlist0[invModule.J].partnum0);
				// This applies to lines with a part file, or whose part number starts with ">".
				// The record recordNum0 is loaded from FileName0 + ".Pbr", and invModule.partrec0
				// is read afterwards.
				if (Operators.CompareString(invModule.CompSetup0.PrtCatNum0, "1", TextCompare: false) == 0 && (Operators.CompareString(Strings.Trim(invModule.ivlist0[invModule.J].FileName0), "", TextCompare: false) != 0 || Operators.CompareString(Strings.Mid(invModule.ivlist0[invModule.J].partnum0, 1, 1), ">", TextCompare: false) == 0))
				{
					string partFile = Strings.Trim(invModule.ivlist0[invModule.J].FileName0) + ".Pbr";
					int recordNumber = checked((int)Math.Round(Conversion.Val(invModule.ivlist0[invModule.J].recordNum0)));
					rwmod.loadone(partFile, ref invModule.partarayENDI, ref recordNumber, 1, 448);
					// The catalog number replaces the printed part number only when the loaded
					// part number matches the line's (trimmed, case-insensitive) and the catalog
					// number is not blank.
					if (Operators.CompareString(Strings.UCase(Strings.Trim(invModule.partrec0.partnum0)), Strings.UCase(Strings.Trim(invModule.ivlist0[invModule.J].partnum0)), TextCompare: false) == 0 && Operators.CompareString(Strings.Trim(invModule.partrec0.catalogNum0), "", TextCompare: false) != 0)
					{
						partnum = Strings.Trim(invModule.partrec0.catalogNum0);
					}
				}
				Printing.PFontSize = 10;
				// Lines starting with "- TOTAL -" or "- SUB-TOTAL -", ignoring case, print bold;
				// bold is reset after the text is printed.
				if (Operators.CompareString(Strings.UCase(Strings.Mid(invModule.ivlist0[invModule.J].partnum0, 1, 9)), "- TOTAL -", TextCompare: false) == 0 || Operators.CompareString(Strings.UCase(Strings.Mid(invModule.ivlist0[invModule.J].partnum0, 1, 13)), "- SUB-TOTAL -", TextCompare: false) == 0)
				{
					Printing.PFontBold = true;
				}
				// TextLongprint wraps the text within width Interleave and moves topdown down past
				// every line it prints.
				if (Operators.CompareString(invModule.CompSetup0.printNoPart0, "1", TextCompare: false) == 0)
				{
					// With printNoPart0 set, stock lines print only their name, and other lines
					// print part number and name joined with no separator.
					if (Operators.CompareString(Strings.Trim(invModule.ivlist0[invModule.J].FileName0), "", TextCompare: false) != 0 || Operators.CompareString(Strings.Mid(invModule.ivlist0[invModule.J].partnum0, 1, 1), ">", TextCompare: false) == 0)
					{
						invModule.Rub = Strings.RTrim(invModule.ivlist0[invModule.J].partname0);
						Printing.TextLongprint(ref e, invModule.Rub, Interleave, 80, ref topdown, 2, 11, 0);
					}
					else
					{
						invModule.Rub = Strings.RTrim(invModule.ivlist0[invModule.J].partnum0 + invModule.ivlist0[invModule.J].partname0);
						Printing.TextLongprint(ref e, invModule.Rub, Interleave, 80, ref topdown, 2, 11, 0);
					}
				}
				else if (Operators.CompareString(Strings.Trim(invModule.ivlist0[invModule.J].FileName0), "", TextCompare: false) != 0 || Operators.CompareString(Strings.Mid(invModule.ivlist0[invModule.J].partnum0, 1, 1), ">", TextCompare: false) == 0)
				{
					// ColumnPart0 splits the part number and description into columns only when
					// the part number is under 100 units wide. Otherwise both are joined with two
					// spaces and wrapped as one text.
					bool columnPart = Operators.CompareString(invModule.CompSetup0.ColumnPart0, "1", TextCompare: false) == 0;
					Str = Strings.RTrim(partnum);
					if (columnPart & Printing.TextWidth(ref e, ref Str) < 100f)
					{
						Printing.PrintText(ref e, ref partnum, 80, topdown, Reprint: true);
						// The description starts at x 180, so its width shrinks by 100; for
						// example, Interleave 485 gives a wrap width of 385.
						Printing.TextLongprint(ref e, Strings.RTrim(invModule.ivlist0[invModule.J].partname0), checked(Interleave - 100), 180, ref topdown, 2, 11, 0);
					}
					else
					{
						invModule.Rub = Strings.RTrim(partnum + "  " + invModule.ivlist0[invModule.J].partname0);
						Printing.TextLongprint(ref e, invModule.Rub, Interleave, 80, ref topdown, 2, 11, 180);
					}
				}
				else
				{
					invModule.Rub = Strings.RTrim(invModule.ivlist0[invModule.J].partnum0 + invModule.ivlist0[invModule.J].partname0);
					Printing.TextLongprint(ref e, invModule.Rub, Interleave, 80, ref topdown, 2, 11, 0);
				}
				Printing.PFontBold = false;
				// A 3-unit gap separates item lines.
				topdown = checked(topdown + 3);
				// printCond is recomputed for every line, and only the value from the last line
				// handled is used after the loop. For a "P" status invoice with condPaid0 set, it
				// always ends as 0.
				printCond = 0;
				if (Conversion.Val(invModule.CompSetup0.condPrn0) == 1.0)
				{
					printCond = 1;
					if (Operators.CompareString(invModule.IvTopRec0.Stat0, "P", TextCompare: false) == 0 && Conversion.Val(invModule.CompSetup0.condPaid0) == 1.0)
					{
						printCond = 0;
					}
				}
				if (printCond == 0)
				{
					// When condPrn0 is off, conditions still print in view type 2 if conditionsF20
					// is "1".
					if (invModule.viewtype == 2 && Operators.CompareString(invModule.CompSetup0.conditionsF20, "1", TextCompare: false) == 0)
					{
						printCond = 1;
					}
					if (Operators.CompareString(invModule.IvTopRec0.Stat0, "P", TextCompare: false) == 0 && Conversion.Val(invModule.CompSetup0.condPaid0) == 1.0)
					{
						printCond = 0;
					}
				}
				// A page break happens only while lines remain. It prints the page number top
				// right at x 765, y 185, then returns with bottom at 0.
				if (topdown > bottom && invModule.J < checked((int)Math.Round(Conversion.Val(invModule.IvTopRec0.PageLen0))))
				{
					Printing.PFontSize = 10;
					Str = "Page" + Conversion.Str(invModule.pageNum);
					Printing.PrintText(ref e, ref Str, 765, 185, Reprint: false);
					bottom = 0;
					return;
				}
			}
			if (invModule.viewtype != 2)
			{
				// For view types other than 2, when all lines are done but conditions are due and
				// there is no room, the page ends without the box. With bottom 1000, any topdown
				// above 852 ends the page.
				if (checked(printCond == 1 && topdown > bottom - 148 && invModule.J >= (int)Math.Round(Conversion.Val(invModule.IvTopRec0.PageLen0))))
				{
					Str = "Page" + Conversion.Str(invModule.pageNum);
					Printing.PrintText(ref e, ref Str, 765, 185, Reprint: false);
					bottom = 0;
					return;
				}
			}
			// On a page that finishes the document, the page number is shown only from page 2
			// onward.
			if (invModule.pageNum > 1)
			{
				Printing.PFontSize = 10;
				Str = "Page" + Conversion.Str(invModule.pageNum);
				Printing.PrintText(ref e, ref Str, 765, 185, Reprint: false);
			}
			// The box prints only when printCond is 1, the view type is not 2, and every line has
			// been handled.
			if (!(printCond != 1 || (invModule.viewtype == 2)))
			{
				if (invModule.J >= checked((int)Math.Round(Conversion.Val(invModule.IvTopRec0.PageLen0))))
				{
					// The box top is bottom - 150, so with bottom 1000 the 180-high box is drawn
					// from 850.
					topdown = checked(bottom + 30);
					topdown = checked(topdown - 180);
					// A border is drawn when printBox0 or exportboxs is 1. The blue colour set for
					// it is returned to black straight after, so the text is always black.
					if ((Conversion.Val(invModule.CompSetup0.printBox0) == 1.0) | (invModule.exportboxs == 1))
					{
						if (Conversion.Val(invModule.CompSetup0.blueBox0) == 1.0)
						{
							Printing.PForeColor = Color.RoyalBlue;
						}
						Printing.PDrawWidth = 0.8f;
						Printing.PrintRectangle(ref e, 15, topdown, 755, 180, 0, 0);
					}
					Printing.PFontName = "times new roman";
					Printing.PFontUnderline = false;
					Printing.PForeColor = Color.Black;
					Printing.PFontItalic = false;
					Printing.PFontSize = 12;
					Printing.PFontBold = true;
					Str = Strings.Trim(invModule.CompSetup0.condition0) + "  ";
					// The title's width is measured with two trailing spaces added, then centred
					// on x 390; a width of 200 places it at x 290.
					Interleave = checked((int)Math.Round(Printing.TextWidth(ref e, ref Str)));
					Str = Strings.Trim(invModule.CompSetup0.condition0);
					Printing.PrintText(ref e, ref Str, checked((int)Math.Round(390.0 - Interleave / 2.0)), topdown, Reprint: true);
					Printing.PFontSize = 8;
					Printing.PFontBold = false;
					topdown = checked(topdown + 24);
					// The conditions text is read from "condition.fil" into Rub and wrapped in 8
					// pt Courier New, from x 30 across a width of 735, starting 5 units above
					// topdown.
					rwmod.loadfiletext("condition.fil", ref invModule.Rub, 0);
					Printing.PFontName = "Courier New";
					int textTop = checked(topdown - 5);
					Printing.TextLongprint(ref e, invModule.Rub, 735, 30, ref textTop, 12, 12, 0);
					// The font name is restored so that later printing is not left in Courier New.
					Printing.PFontName = "Times New Roman";
				}
			}
		}

		private void print2address(object e, ref int T, ref int L)
		{
			// Every addition and cast in this block is checked, so an overflow throws instead of
			// wrapping.
			checked
			{
				L = 5;
				T = 180;
				Printing.PFontSize = 9;
				Printing.PFontName = "Times New Roman";
				Printing.PFontBold = false;
				Printing.PFontItalic = false;
				T += 5;
				string Str = " Invoice TO: ";
				Printing.PrintText(ref e, ref Str, 15, T, Reprint: true);
				// The name line sits one unit above the smaller label so the two align.
				T -= 1;
				// A linked account number above 1 takes the billing details from that record in
				// "Anamedata.bw3", read back through invModule.CHECKcust0. Otherwise the invoice's
				// own fields are used.
				if (Conversion.Val(invModule.IvTopRec0.LinkedActnum0) > 1.0)
				{
					string customerFile = "Anamedata.bw3";
					int defaultIstart = 0;
					int ifinish = (int)Math.Round(Conversion.Val(invModule.IvTopRec0.LinkedActnum0));
					rwmod.loadone(customerFile, ref defaultIstart, ref ifinish, 9, invModule.custln);
					Printing.PFontSize = 12;
					if (Operators.CompareString(Strings.Trim(invModule.CHECKcust0.first0), "", TextCompare: false) == 0)
					{
						Str = Strings.Trim(invModule.CHECKcust0.name0);
						Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
					}
					else
					{
						Str = Strings.Trim(invModule.CHECKcust0.first0) + "  " + Strings.Trim(invModule.CHECKcust0.name0);
						Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
					}
					if (Operators.CompareString(Strings.Trim(invModule.CHECKcust0.contact0), "", TextCompare: false) != 0)
					{
						T += 14;
						Str = Strings.Trim(invModule.CHECKcust0.contact0);
						Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
					}
					T += 14;
					// With add2Tag0 at 0 the billing block uses the plain address fields;
					// otherwise it uses the D-prefixed ones.
					if (Conversion.Val(invModule.CHECKcust0.add2Tag0) == 0.0)
					{
						Str = Strings.Trim(invModule.CHECKcust0.add0);
						Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
						T += 14;
						Str = Strings.Trim(invModule.CHECKcust0.city0);
						// A city wider than 300 units pushes the postcode onto the next line at x
						// 350; otherwise the postcode follows the city after two spaces.
						if (Printing.TextWidth(ref e, ref Str) > 300f)
						{
							Str = Strings.Trim(invModule.CHECKcust0.city0);
							Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
							T += 14;
							Str = Strings.Trim(invModule.CHECKcust0.post0);
							Printing.PrintText(ref e, ref Str, 350, T, Reprint: true);
						}
						else
						{
							Str = Strings.Trim(invModule.CHECKcust0.city0) + "  " + Strings.Trim(invModule.CHECKcust0.post0);
							Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
						}
					}
					else
					{
						Str = Strings.Trim(invModule.CHECKcust0.Dadd0);
						Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
						T += 14;
						Str = Strings.Trim(invModule.CHECKcust0.Dcity0);
						if (Printing.TextWidth(ref e, ref Str) > 300f)
						{
							Str = Strings.Trim(invModule.CHECKcust0.Dcity0);
							Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
							T += 14;
							Str = Strings.Trim(invModule.CHECKcust0.Dpost0);
							Printing.PrintText(ref e, ref Str, 350, T, Reprint: true);
						}
						else
						{
							Str = Strings.Trim(invModule.CHECKcust0.Dcity0) + "  " + Strings.Trim(invModule.CHECKcust0.Dpost0);
							Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
						}
					}
				}
				else
				{
					// Without a linked account, the invoice's own name and address fill the
					// billing block, using the same add2tag0 choice.
					Printing.PFontSize = 12;
					if (Operators.CompareString(Strings.Trim(invModule.IvTopRec0.first0), "", TextCompare: false) == 0)
					{
						Str = Strings.Trim(invModule.IvTopRec0.name0);
						Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
					}
					else
					{
						Str = Strings.Trim(invModule.IvTopRec0.first0) + "  " + Strings.Trim(invModule.IvTopRec0.name0);
						Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
					}
					if (Operators.CompareString(Strings.Trim(invModule.IvTopRec0.contact0), "", TextCompare: false) != 0)
					{
						T += 14;
						Str = Strings.Trim(invModule.IvTopRec0.contact0);
						Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
					}
					T += 14;
					if (Conversion.Val(invModule.IvTopRec0.add2tag0) == 0.0)
					{
						Str = Strings.Trim(invModule.IvTopRec0.add0);
						Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
						T += 14;
						Str = Strings.Trim(invModule.IvTopRec0.city0);
						if (Printing.TextWidth(ref e, ref Str) > 300f)
						{
							Str = Strings.Trim(invModule.IvTopRec0.city0);
							Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
							T += 14;
							Str = Strings.Trim(invModule.IvTopRec0.post0);
							Printing.PrintText(ref e, ref Str, 350, T, Reprint: true);
						}
						else
						{
							Str = Strings.Trim(invModule.IvTopRec0.city0) + "  " + Strings.Trim(invModule.IvTopRec0.post0);
							Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
						}
					}
					else
					{
						Str = Strings.Trim(invModule.IvTopRec0.Dadd0);
						Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
						T += 14;
						Str = Strings.Trim(invModule.IvTopRec0.Dcity0);
						if (Printing.TextWidth(ref e, ref Str) > 300f)
						{
							Str = Strings.Trim(invModule.IvTopRec0.Dcity0);
							Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
							T += 14;
							Str = Strings.Trim(invModule.IvTopRec0.Dpost0);
							Printing.PrintText(ref e, ref Str, 350, T, Reprint: true);
						}
						else
						{
							Str = Strings.Trim(invModule.IvTopRec0.Dcity0) + "  " + Strings.Trim(invModule.IvTopRec0.Dpost0);
							Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
						}
					}
				}
				L = 5;
				T = 250;
				Printing.PFontSize = 9;
				Printing.PFontName = "Times New Roman";
				Printing.PFontBold = false;
				Printing.PFontItalic = false;
				T += 11;
				Str = " Deliver TO: ";
				Printing.PrintText(ref e, ref Str, 15, T, Reprint: true);
				T -= 1;
				// The delivery name always comes from the invoice record, even when a linked
				// account supplied the billing name.
				Printing.PFontSize = 12;
				if (Operators.CompareString(Strings.Trim(invModule.IvTopRec0.first0), "", TextCompare: false) == 0)
				{
					Str = Strings.Trim(invModule.IvTopRec0.name0);
					Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
				}
				else
				{
					Str = Strings.Trim(invModule.IvTopRec0.first0) + "  " + Strings.Trim(invModule.IvTopRec0.name0);
					Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
				}
				if (Operators.CompareString(Strings.Trim(invModule.IvTopRec0.contact0), "", TextCompare: false) != 0)
				{
					T += 14;
					Str = Strings.Trim(invModule.IvTopRec0.contact0);
					Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
				}
				T += 14;
				// The delivery block uses the opposite address pair to the billing block: the
				// D-prefixed fields when add2tag0 is 0, and the plain fields otherwise.
				if (Conversion.Val(invModule.IvTopRec0.add2tag0) == 0.0)
				{
					Str = Strings.Trim(invModule.IvTopRec0.Dadd0);
					Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
					T += 14;
					Str = Strings.Trim(invModule.IvTopRec0.Dcity0);
					if (Printing.TextWidth(ref e, ref Str) > 300f)
					{
						Str = Strings.Trim(invModule.IvTopRec0.Dcity0);
						Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
						T += 14;
						Str = Strings.Trim(invModule.IvTopRec0.Dpost0);
						Printing.PrintText(ref e, ref Str, 350, T, Reprint: true);
					}
					else
					{
						Str = Strings.Trim(invModule.IvTopRec0.Dcity0) + "  " + Strings.Trim(invModule.IvTopRec0.Dpost0);
						Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
					}
				}
				else
				{
					Str = Strings.Trim(invModule.IvTopRec0.add0);
					Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
					T += 14;
					Str = Strings.Trim(invModule.IvTopRec0.city0);
					if (Printing.TextWidth(ref e, ref Str) > 300f)
					{
						Str = Strings.Trim(invModule.IvTopRec0.city0);
						Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
						T += 14;
						Str = Strings.Trim(invModule.IvTopRec0.post0);
						Printing.PrintText(ref e, ref Str, 350, T, Reprint: true);
					}
					else
					{
						Str = Strings.Trim(invModule.IvTopRec0.city0) + "  " + Strings.Trim(invModule.IvTopRec0.post0);
						Printing.PrintText(ref e, ref Str, 100, T, Reprint: true);
					}
				}
				// These values are returned through T and L to the caller.
				T = 342;
				L = 25;
				Printing.PFontSize = 10;
				Printing.PFontSize = 11;
			}
		}
	}
}
