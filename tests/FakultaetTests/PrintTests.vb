Imports System.Diagnostics
Imports System.IO
Imports Fakultät

''' <summary>
''' The print jobs: ToolStripButton3 fills clsPrint and opens frmPrint; frmPrint chooses the
''' printer, previews, prints and sets up the page. Needs two CUPS queues, the default a cups-pdf one.
''' </summary>
Public Class PrintTests
    Inherits FormTest

    Private Shared Function Main(ByVal lines As Integer) As Form1
        Dim form = Shown()
        ' Numbered lines joined with vbLf show which lines land on which page; the RichTextBox
        ' splits them back into Lines.
        form.rtbAusgabe.Text = String.Join(vbLf, Enumerable.Range(1, lines).Select(Function(i) "Zeile " & i))
        Return form
    End Function

    ''' <summary>A frmPrint opened from Form1 for a result of this many lines.</summary>
    Private Shared Function Opened(ByVal lines As Integer) As frmPrint
        ' The click fills clsPrint's shared fields and opens frmPrint; OpenForm gives Nothing if
        ' no window opened.
        Main(lines).ToolStripButton3.PerformClick()
        Return OpenForm(Of frmPrint)()
    End Function

    ''' <summary>Sends the document's pages to a preview and returns how many there were.</summary>
    Private Shared Function PrintedPages(ByVal form As frmPrint, ByVal print As Action) As Integer
        ' A PreviewPrintController renders pages as images instead of printing them, so
        ' GetPreviewPageInfo holds one entry per page; it is set on the form's own document before
        ' print runs.
        Dim preview As New PreviewPrintController
        PrintDocOf(form).PrintController = preview
        print()
        Return preview.GetPreviewPageInfo().Length
    End Function

    <Fact>
    Public Sub PrintButtonSplitsTheResultIntoThreePages()
        ' 120 lines split into 45 on page one (1 to 45), 60 on page two (46 to 105) and the last
        ' 15 on page three (106 to 120), each stored with vbCrLf.
        Dim form = Opened(120)
        Assert.NotNull(form)
        Assert.Equal("Fakultät!", clsPrint.strTitel)
        Assert.Equal("Berechnungsergebnis:", clsPrint.strZusatztext)
        Assert.StartsWith("Zeile 1" & vbCrLf, clsPrint.strSeite1)
        Assert.EndsWith("Zeile 45" & vbCrLf, clsPrint.strSeite1)
        Assert.StartsWith("Zeile 46" & vbCrLf, clsPrint.strSeite2)
        Assert.EndsWith("Zeile 105" & vbCrLf, clsPrint.strSeite2)
        Assert.Equal(String.Concat(Enumerable.Range(106, 15).Select(Function(i) "Zeile " & i & vbCrLf)), clsPrint.strSeite3)
        Assert.True(clsPrint.nextPage2)
        Assert.True(clsPrint.nextPage3)
    End Sub

    <Fact>
    Public Sub PrintButtonWithoutResultOpensNothing()
        ' Main rather than Opened, so the same window is clicked twice: once with 120 lines, which
        ' opens frmPrint, then with an empty field.
        Dim form = Main(120)
        form.ToolStripButton3.PerformClick()
        form.rtbAusgabe.Text = ""
        form.ToolStripButton3.PerformClick()
        ' Still exactly one frmPrint means the empty click opened none, and nextPage2 being false
        ' means it reset the flag the first click had set.
        Assert.Single(Application.OpenForms.OfType(Of frmPrint)())
        Assert.False(clsPrint.nextPage2)
    End Sub

    <Fact>
    Public Sub OpeningSelectsTheDefaultPrinterAndAnotherIsRetitled()
        Dim form = Opened(1)
        Dim standard = New PrinterSettings().PrinterName
        Assert.Equal(standard, form.cboStandarddrucker.Text)
        Assert.Equal("Standarddrucker", form.grbStandarddrucker.Text)
        ' Switching between the first two entries always changes the choice, which needs at least
        ' two printers.
        form.cboStandarddrucker.SelectedIndex = If(form.cboStandarddrucker.SelectedIndex = 0, 1, 0)
        Assert.NotEqual(standard, form.cboStandarddrucker.Text)
        Assert.Equal("Drucker", form.grbStandarddrucker.Text)
        ' Choosing in the box also points the document at that printer.
        Assert.Equal(form.cboStandarddrucker.Text, PrintDocOf(form).PrinterSettings.PrinterName)
    End Sub

    <Fact>
    Public Sub PrintingGivesOnePageAThirdAndStartsAgainAtPageOne()
        Dim form = Opened(120)
        Assert.Equal(3, PrintedPages(form, AddressOf form.btnDrucken.PerformClick))
        ' A second job on the same form again yields 3 pages, so the page count starts over at
        ' page one.
        Assert.Equal(3, PrintedPages(form, AddressOf form.btnDrucken.PerformClick))
        Dim onePage = Opened(45)
        ' 45 lines exactly fill the first page, so nothing spills onto a second.
        Assert.Equal(1, PrintedPages(onePage, AddressOf onePage.btnDrucken.PerformClick))
    End Sub

    <Fact>
    Public Sub PreviewAfterThePrinterDialogShowsTheDocumentAndLeavesPrintingToThePrinter()
        Dim form = Opened(1)
        ' The printer dialog is modal, so its OK is pressed by the timer registered before the
        ' click.
        OnNextWindow(Sub(dialog) Press(dialog, "OK"))
        form.btnDruckereinstellungen.PerformClick()
        Dim shown As PrintDocument = Nothing, previewed As Boolean
        OnNextWindow(Sub(dialog)
                         shown = CType(dialog, PrintPreviewDialog).Document
                         ' Refresh paints the open preview, and IsPreview is read while the dialog
                         ' is using the document.
                         dialog.Refresh()
                         previewed = shown.PrintController.IsPreview
                         dialog.Close()
                     End Sub)
        form.btnDruckvorschau.PerformClick()
        Assert.Same(PrintDocOf(form), shown)
        Assert.True(previewed)
        ' Once the dialog has closed, the controller is no longer a preview one, so a later print
        ' goes to the printer.
        Assert.False(shown.PrintController.IsPreview)
    End Sub

    <Fact>
    Public Sub PrintWritesTheTitleDigitsAndFooterToThePdfPrinter()
        Dim folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Files already present are remembered so the new PDF can be told apart.
        Dim before = If(Directory.Exists(folder), Directory.GetFiles(folder), {})
        Dim form = Shown()
        Compute(form, 10)
        form.ToolStripButton3.PerformClick()
        OpenForm(Of frmPrint)().btnDrucken.PerformClick()
        Dim pdf As String = Nothing
        ' Up to 60 checks 500 ms apart give the queue about 30 seconds to write a non-empty file.
        For wait = 1 To 60
            Threading.Thread.Sleep(500)
            pdf = If(Directory.Exists(folder), Directory.GetFiles(folder).Except(before).FirstOrDefault(), Nothing)
            If pdf IsNot Nothing AndAlso New FileInfo(pdf).Length > 0 Then Exit For
        Next
        Assert.NotNull(pdf)
        Threading.Thread.Sleep(500)
        ' With "-", pdftotext writes the text to standard output, which is read here through the
        ' redirect.
        Dim text = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {
            .UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd()
        Assert.Contains("Fakultät!", text)
        Assert.Contains("3628800", text)
        Assert.Contains("Druckdatum/-zeit:", text)
        Assert.Contains("Seite 1", text)
    End Sub

    <Fact>
    Public Sub PrinterDialogSelectsItsPrinterAndPrints()
        Dim form = Opened(1)
        Dim other = form.cboStandarddrucker.Items.Cast(Of String)().First(Function(p) p <> form.cboStandarddrucker.Text)
        ' The dialog opens inside print, so the preview controller is already set when OK starts
        ' the job; one line gives one page.
        Dim pages = PrintedPages(form, Sub()
                                           OnNextWindow(Sub(dialog)
                                                            Descendants(Of ComboBox)(dialog).First().SelectedItem = other
                                                            Press(dialog, "OK")
                                                        End Sub)
                                           form.btnDruckereinstellungen.PerformClick()
                                       End Sub)
        Assert.Equal(1, pages)
        ' The form's box follows the printer picked in the dialog, and the group is retitled
        ' because that printer is not the default.
        Assert.Equal(other, form.cboStandarddrucker.Text)
        Assert.Equal("Drucker", form.grbStandarddrucker.Text)
    End Sub

    <Fact>
    Public Sub PageSetupKeepsItsSettingsForTheDocument()
        Dim form = Opened(1)
        ' The clone keeps the old values, because the dialog may change the document's Margins
        ' object.
        Dim before = CType(PrintDocOf(form).DefaultPageSettings.Margins.Clone(), Margins)
        OnNextWindow(Sub(dialog) Press(dialog, "OK"))
        form.btnSeiteneinstellungen.PerformClick()
        ' The dialog shows whole millimetres, so a margin may move by a rounding step.
        Dim after = PrintDocOf(form).DefaultPageSettings.Margins
        For Each kept In {after.Left - before.Left, after.Right - before.Right, after.Top - before.Top, after.Bottom - before.Bottom}
            ' Margins are in hundredths of an inch and a millimetre is about 3.9 of them, so
            ' rounding to whole millimetres moves a margin by at most about 2.
            Assert.InRange(kept, -2, 2)
        Next
    End Sub

    <Fact>
    Public Sub CloseButtonClosesThePrintForm()
        Dim form = Opened(1)
        form.btnSchliessen.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub
End Class
