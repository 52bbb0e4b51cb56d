Imports System.Data.OleDb
Imports C1.C1Spell
Imports RareFind.DigitalDocumentCreation

Partial Public Class listForm
    Inherits System.Windows.Forms.Form

End Class
