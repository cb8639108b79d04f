Imports System.Drawing.Printing

''' <summary>
''' Filled by ToolStripButton3_Click just before a new frmPrint is shown.
''' </summary>
Public Module clsPrint
    ' öffentlicher Modulvariablen zur Übergabe von Dateiname
    ' und Textdokument an die Dialogfenster seite 2 3
    Public strTitel, strZusatztext, strSeite1, strSeite2, strSeite3 As String
    ' öffentlichen Modulvariablen, der mitteilt, ob noch eine Seite
    Public nextPage2, nextPage3 As Boolean
End Module
