Imports System.Drawing.Printing

''' <summary>
''' Filled by ToolStripButton3_Click just before a new frmPrint is shown.
''' </summary>
Public Module clsPrint
    ' öffentlicher Modulvariablen zur Übergabe von Dateiname
    ' und Textdokument an die Dialogfenster seite 2 3
    Public str0, str1, str2, str3, str4 As String
    ' öffentlichen Modulvariablen, der mitteilt, ob noch eine Seite
    Public nextPage2, nextPage3 As Boolean
End Module
