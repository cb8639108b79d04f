Imports System.Drawing.Printing

''' <summary>
''' Print dialog form. It lists the installed printers and prints or previews up to three pages
''' filled from the clsPrint fields.
''' </summary>
Public Class frmPrint

    Private WithEvents PrintDoc As New PrintDocument
    ''' <summary>
    ''' Page counter for the running job. It is 0 between jobs, and PrintPage raises it before
    ''' choosing what to draw.
    ''' </summary>
    Private iCurrPage As Integer
    ''' <summary>
    ''' Index of the printer that PrintDoc reported at load, which is the system default. It stays 0
    ''' if no name matches.
    ''' </summary>
    Private iStandarddrucker As Integer 'Laufvariable außerhalb der Schleife
    ''' <summary>Mono's printing differs from .NET's in the units it draws text and margins in.</summary>
    Private Shared ReadOnly onMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing

    Private Sub frmPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Dim str As String, i As Integer

        'Auf Computerdrucker prüfen

        For Each str In System.Drawing.Printing.PrinterSettings.InstalledPrinters

            Me.cboStandarddrucker.Items.Add(str)

            ' The combo starts empty, so i is the index of the item just added.
            If CStr(cboStandarddrucker.Items(i)) = PrintDoc.PrinterSettings.PrinterName Then
                iStandarddrucker = i
            End If

            i = i + 1

        Next

        If cboStandarddrucker.Items.Count > 0 Then
            ' This fires SelectedIndexChanged, which sets PrintDoc's printer and the group label,
            ' so iStandarddrucker must already be set here.
            cboStandarddrucker.SelectedIndex = iStandarddrucker
        Else
            MessageBox.Show("Es ist kein Drucker installiert!", "Abbruch", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Execution continues past Close through the remaining lines of Load.
            Me.Close()
        End If


        PrintDoc.DocumentName = "document"

        ' PrintPage is attached here and not by Handles, so it is added once per form instance.
        AddHandler PrintDoc.PrintPage, AddressOf PrintDoc_PrintPage


        iCurrPage = 0

    End Sub

    'Prints the documents
    Private Sub PrintDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim m_TitleFont22 = New Font("Arial", 22, FontStyle.Bold)
        Dim m_Font12 = New Font("Arial", 12, FontStyle.Underline)
        Dim m_Font9 = New Font("Arial", 9)
        Dim m_Font10 = New Font("Times New Roman", 10)

        Dim Rec As Rectangle

        iCurrPage += 1
        Rec = e.MarginBounds

        ' Mono's printer graphics places and sizes text in points whatever the page unit, so the
        ' hundredths of an inch used below go through a scale of 0.72 points each. The graphics
        ' object is shared by all pages, so the scale is set, not added.
        If onMono AndAlso Not PrintDoc.PrintController.IsPreview Then
            e.Graphics.PageUnit = GraphicsUnit.Point
            e.Graphics.Transform = New Drawing2D.Matrix(0.72F, 0, 0, 0.72F, 0, 0)
        End If


        ' Any page past 3 draws nothing. Page 3 always ends the job.
        Select Case iCurrPage

            Case 1
                '---------------------------------------------------------
                'Druckbereich anzeigen

                If ckbDruckbereich.Checked = True Then
                    ' Coordinates are in hundredths of an inch, so this line sits at a fixed 2.7
                    ' inches whatever the margins are.
                    e.Graphics.DrawRectangle(Pens.Black, Rec)

                    'Waagerechte Linie 1 
                    e.Graphics.DrawLine(Pens.Black, e.MarginBounds.Left, 270, e.MarginBounds.Right, 270)

                End If

                '---------------------------------------------------------
                'Bild1 einfügen

                If ckbLogo.Checked = True Then
                    Dim PT As New Point

                    PT.X = 120
                    PT.Y = 120

                    ' The logo is drawn at its own size, 1.2 inches from the top and left.
                    e.Graphics.DrawImage(PictureBox1.Image, PT)

                End If
                '---------------------------------------------------------
                'Text anzeigen

                'Titelanzeige
                e.Graphics.DrawString(clsPrint.strTitel, m_TitleFont22, Brushes.Black, (e.PageBounds.Width - e.Graphics.MeasureString(clsPrint.strTitel, m_TitleFont22).Width) * 0.5, 170)

                ' Centered on the full page width, not the margins. For example, a page 850 wide
                ' with text 250 wide gives x = 300.
                e.Graphics.DrawString(clsPrint.strZusatztext, m_Font12, Brushes.Black, (e.PageBounds.Width - e.Graphics.MeasureString(clsPrint.strZusatztext, m_Font12).Width) * 0.5, 300)

                'Drucken Formel
                e.Graphics.DrawString(clsPrint.strSeite1, m_Font9, Brushes.Black, e.MarginBounds.Left + 8, 350)

                '---------------------------------------------------------
                'Optionen

                If ckbDateTime.Checked = True Then
                    'Drucken Druckdatum

                    e.Graphics.DrawString("Druckdatum/-zeit: " & Now.ToString, m_Font10, Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Bottom + 10)
                End If

                If ckbSeitennummern.Checked = True Then

                    'Drucken Seitennummer
                    e.Graphics.DrawString("Seite " & iCurrPage.ToString(), m_Font10, Brushes.Black, e.MarginBounds.Right - 40, e.MarginBounds.Bottom + 10)

                End If


                '---------------------------------------------------------
                'Bild2 einfügen 

                If ckbLogoUnten.Checked = True Then
                    Dim PT2 As New Point

                    ' Offsets are measured from the page edges, not the margins.
                    PT2.X = e.PageBounds.Width - 140
                    PT2.Y = e.PageBounds.Height - 135

                    e.Graphics.DrawImage(PictureBox2.Image, PT2)

                End If


                ' clsPrint decides whether page 2 follows.
                e.HasMorePages = clsPrint.nextPage2

            Case 2

                '---------------------------------------------------------
                'Druckbereich anzeigen

                If ckbDruckbereich.Checked = True Then
                    e.Graphics.DrawRectangle(Pens.Black, Rec)
                End If

                e.Graphics.DrawString(clsPrint.strSeite2, m_Font9, Brushes.Black, e.MarginBounds.Left + 8, 110)


                '---------------------------------------------------------
                'Optionen

                If ckbDateTime.Checked = True Then
                    'drucken druckdatum

                    e.Graphics.DrawString("Druckdatum/-zeit: " & Now.ToString, m_Font10, Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Bottom + 10)
                End If

                If ckbSeitennummern.Checked = True Then

                    'drucken seitennummer
                    e.Graphics.DrawString("Seite " & iCurrPage.ToString(), m_Font10, Brushes.Black, e.MarginBounds.Right - 40, e.MarginBounds.Bottom + 10)

                End If


                '---------------------------------------------------------
                'Bild einfügen 

                If ckbLogoUnten.Checked = True Then
                    Dim PT As New Point

                    ' Page 2 places the logo 150 from both page edges.
                    PT.X = e.PageBounds.Width - 150
                    PT.Y = e.PageBounds.Height - 150

                    e.Graphics.DrawImage(PictureBox2.Image, PT)

                End If

                ' clsPrint decides whether page 3 follows.
                e.HasMorePages = clsPrint.nextPage3

            Case 3

                '---------------------------------------------------------
                'Druckbereich anzeigen

                If ckbDruckbereich.Checked = True Then
                    e.Graphics.DrawRectangle(Pens.Black, Rec)
                End If

                e.Graphics.DrawString(clsPrint.strSeite3, m_Font9, Brushes.Black, e.MarginBounds.Left + 8, 110)


                '---------------------------------------------------------
                'Optionen

                If ckbDateTime.Checked = True Then
                    'drucken druckdatum

                    e.Graphics.DrawString("Druckdatum/-zeit: " & Now.ToString, m_Font10, Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Bottom + 10)
                End If

                If ckbSeitennummern.Checked = True Then

                    'drucken seitennummer
                    e.Graphics.DrawString("Seite " & iCurrPage.ToString(), m_Font10, Brushes.Black, e.MarginBounds.Right - 40, e.MarginBounds.Bottom + 10)

                End If


                '---------------------------------------------------------
                'Bild einfügen 

                If ckbLogoUnten.Checked = True Then
                    Dim PT As New Point

                    PT.X = e.PageBounds.Width - 140
                    PT.Y = e.PageBounds.Height - 135

                    e.Graphics.DrawImage(PictureBox2.Image, PT)

                End If
                e.HasMorePages = False

        End Select

        ' Reset so the next print or preview starts at page 1. The preview runs this same handler,
        ' so without the reset a second run would start past page 3 and stay blank.
        If Not e.HasMorePages Then
            iCurrPage = 0
        End If

        ' The fonts are made for this page alone.
        m_TitleFont22.Dispose()
        m_Font12.Dispose()
        m_Font9.Dispose()
        m_Font10.Dispose()

    End Sub

    'Opens print preview dialog
    Private Sub PrinterPreview()
        'Reset
        iCurrPage = 0

        ' The preview renders the pages through PrintDoc's PrintPage handler.
        Dim previewDialog As New PrintPreviewDialog
        ' Mono's preview keeps a controller that already shows a status dialog, so it would print
        ' to the printer, and it leaves its own controller on the document, so later prints and
        ' previews would go to it. It gets a plain controller, and the old one is put back after.
        Dim printController = PrintDoc.PrintController
        PrintDoc.PrintController = New StandardPrintController

        With previewDialog

            .Document = PrintDoc
            .WindowState = FormWindowState.Maximized

            .ShowDialog(Me)

        End With
        PrintDoc.PrintController = printController
        previewDialog.Dispose()
    End Sub

    'Opens print dialog
    Private Sub PrinterDialog()

        Dim printDlg As New PrintDialog

        With printDlg

            .Document = PrintDoc
            ' The dialog edits PrintDoc's own settings object, so the choice made there is used by
            ' Print.
            .PrinterSettings = PrintDoc.PrinterSettings
            .AllowPrintToFile = False

            If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                ' Syncs the combo with the dialog's printer. The index change writes the name back
                ' to PrintDoc.
                SelectPrinter(Me.cboStandarddrucker, _
                .PrinterSettings.PrinterName)

                PrintDoc.Print()

            End If

        End With
    End Sub

    'Auswahl des Standarddruckers
    Private Sub SelectPrinter(ByRef cboStandarddrucker As ComboBox, ByRef strPrinterName As String)
        ' If no item matches the name, the current selection is kept.
        For iIndex As Integer = 0 To cboStandarddrucker.Items.Count - 1
            If Convert.ToString(cboStandarddrucker.Items(iIndex)) = strPrinterName Then
                cboStandarddrucker.SelectedIndex = iIndex
                Exit Sub
            End If
        Next
    End Sub

    Private Sub cboStandarddrucker_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStandarddrucker.SelectedIndexChanged

        If Me.cboStandarddrucker.SelectedIndex <> -1 Then
            ' After a selection, Text holds the selected printer name.
            PrintDoc.PrinterSettings.PrinterName = Me.cboStandarddrucker.Text

        End If

        ' The label reads "Standarddrucker" only for the printer found as default at load.
        If cboStandarddrucker.SelectedIndex = iStandarddrucker Then
            grbStandarddrucker.Text = "Standarddrucker"
        Else
            grbStandarddrucker.Text = "Drucker"
        End If

    End Sub

    'Opens page setup dialog
    Private Sub PageSetupDlg()

        Dim pgSetup As New PageSetupDialog
        With pgSetup

            .PrinterSettings = PrintDoc.PrinterSettings
            ' The dialog edits the document's default page settings directly.
            .PageSettings = PrintDoc.DefaultPageSettings


            If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                ' On .NET, margins are reinterpreted from thousandths of an inch to hundredths of a
                ' millimetre (1000 becomes 2540). Mono's dialog returns them in hundredths of an
                ' inch already, so there they stay as set.
                If Not onMono Then
                    .PageSettings.Margins = PrinterUnitConvert.Convert(.PageSettings.Margins, PrinterUnit.ThousandthsOfAnInch, Printing.PrinterUnit.HundredthsOfAMillimeter)
                End If
                SelectPrinter(Me.cboStandarddrucker, _
                    .PrinterSettings.PrinterName)

            End If

        End With
    End Sub

    Private Sub btnSeiteneinstellungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeiteneinstellungen.Click

        PageSetupDlg()

    End Sub


    Private Sub btnDruckereinstellungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDruckereinstellungen.Click

        PrinterDialog()

    End Sub

    Private Sub btnDrucken_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrucken.Click

        ' Prints at once to the printer chosen in the combo, without a dialog.
        PrintDoc.Print()

    End Sub

    Private Sub btnDruckvorschau_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDruckvorschau.Click

        PrinterPreview()

    End Sub

    Private Sub btnSchliessen_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click

        Me.Close()

    End Sub
End Class
