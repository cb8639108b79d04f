''' <summary>
''' Computes n! exactly as a decimal digit string, since 3000! far exceeds Long and Double.
''' </summary>
Public Class Form1

    ' Deklaration der Zeichenkette zur Aufnahme der vollen Zellenzahl der größten Zahl, die berechnet wird 
    '
    Dim Zeile As String
    ' 
    ' Deklaration des Multiplikators
    '
    Dim n As Long

    ' Referenzzeit in Millisekunden
    Private timeAlt As Long

    ''' <summary>
    ''' The designer sets nviZahl to 0, below its MinimumValue of 1, so the start value is replaced
    ''' here.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Text von nviZahl eintragen
        nviZahl.Text = "1"
        ' Löschen des Texts der Label lblErgebnis und lblSekunden
        lblErgebnis.Text = Nothing
        lblSekunden.Text = Nothing
    End Sub

    ' Rekursive Funktion zur Berechnung der Fakultät
    ' Eingabeparameter: Fakultätszahl 
    ' Ausgabeparameter: Fakultät als Zeichenkette
    '
    Function Fakultaet(ByVal n As Long) As String
        ' Base case; n must be at least 1, which nviZahl's range of 1 to 3000 provides. Recursion
        ' depth equals n.
        If n = 1 Then
            Return "1"
        Else
            ' The innermost call multiplies first, so TextMult sees m = 2, 3, ... n and the
            ' progress bar rises in order.
            Return TextMult(n, Fakultaet(n - 1))
        End If
    End Function

    '****************************************************************************
    ' alternative Funktion für die höherwertigen Stellen
    ' Eingabeparameter n: multiplikator
    ' Zeile: Zeichenfolge
    ' Ausgabeparameter: Fakultät als Zeichenkette
    '
    Function TextMult(ByVal m As Long, ByVal Zeile As String) As String
        Const EINS As Long = 1
        Dim Stelle, Produkt As Long
        Dim Ziffer As Long
        Dim Uebertrag As Long = 0 'loescht den Übertrag
        Stelle = Len(Zeile)
        Do
            'Multiplikation
            Produkt = m * CInt(Mid(Zeile, Stelle, 1)) + Uebertrag
            ' Last digit of Produkt via floating point; CLng rounds away the error, e.g. 27 gives 10
            ' * 0.7 = 7.
            Ziffer = CLng(10 * (Produkt / 10 - Fix(Produkt / 10)))
            Mid(Zeile, Stelle, 1) = CStr(Ziffer)
            ' Exact, because Produkt - Ziffer is a multiple of 10.
            Uebertrag = CLng((Produkt - Ziffer) / 10)
            Stelle = Stelle - EINS
            ' The remaining carry can have several digits (m up to 3000) and is prepended whole.
            If Uebertrag <> 0 And Stelle = 0 Then
                Zeile = CStr(Uebertrag) & Zeile
            End If
        Loop Until Stelle = 0
        TextMult = Zeile
        ' Stays in range because Berechnen sets Maximum to n before the recursion and m never
        ' exceeds n.
        ProgressBar1.Value = m
    End Function

    ''' <summary>
    ''' The measured time covers both the multiplication and building the output text.
    ''' </summary>
    Private Sub Berechnen()
        Const EINS As Long = 1

        ' Löschen von rtbAusgabe
        rtbAusgabe.Text = Nothing
        ' Zuweisung des Multiplikators
        n = nviZahl.NumValue
        ' Zuweisung des Zeitwerts (keine Prozessorzeit) für den Start der Zeitmessung
        timeAlt = Environment.TickCount
        '
        ProgressBar1.Maximum = n

        ' Aufruf der rekursiven Funktion Fakultaet
        Zeile = Fakultaet(n)

        rtbAusgabe.Text = "Fakultät von " _
        & n & "! = " & vbCrLf
        Dim Zeichenkette As String = ""
        Dim m, i As Long
        ' Breaks the digits into lines of 84; the rtbAusgabe text is rebuilt for each line.
        For i = EINS To Len(Zeile)
            m = m + EINS
            Zeichenkette = Zeichenkette + Mid(Zeile, i, 1)
            If m = 84 Then
                rtbAusgabe.Text = rtbAusgabe.Text _
                                  + Zeichenkette & vbCrLf
                Zeichenkette = ""
                m = 0
            End If
        Next
        ' Last, shorter line.
        If Zeichenkette <> "" Then
            rtbAusgabe.Text = rtbAusgabe.Text _
                              + Zeichenkette & vbCrLf
        End If


        '***************************************************************
        ' deklariert in der if...then...else-Konstruktion
        '
        Dim Zahl, Exponent As String

        ' Mantissa is truncated, not rounded: 10! = 3628800 gives "3,62E+6".
        If Len(Zeile) > 2 Then
            ' deklariert in der if...then-Konstruktion
            Zahl = Zeile.Substring(0, 1) & ","
            Exponent = Zeile.Substring(1, 2) & "E+"
            lblErgebnis.Text = "Fakultät " & n.ToString & "! ist " _
                & Len(Zeile).ToString & _
                "-stellig und beträgt: " & Zahl & _
                Exponent & _
                (Len(Zeile) - 1) _
                & vbCrLf & "nachstehend ist die volle Stellenzahl dargestellt."
        Else
            ' Only 1! to 4! land here; 24 becomes 2.40E+01 with the current culture's decimal
            ' separator.
            lblErgebnis.Text = "Fakultät " & n.ToString & "! ist " _
                   & Len(Zeile).ToString & _
                   "-stellig und beträgt: " & _
                   Format(CDbl(Zeile), "0.00E+00") _
                   & vbCrLf & "nachstehend ist die volle Stellenzahl dargestellt."
        End If

        Me.rtbAusgabe.Text = Me.rtbAusgabe.Text
        ' Zeitmessung
        lblSekunden.Text = _
            Format((Environment.TickCount - timeAlt) / 1000, "#0.00") + " s"

    End Sub

    ''' <summary>
    ''' Clearing here keeps a stale result from being printed for a new number.
    ''' </summary>
    Private Sub nviZahl_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nviZahl.Enter
        ' Löschen des Texts der Label lblErgebnis, lblSekunden und rtbAusgabe
        lblErgebnis.Text = Nothing
        lblSekunden.Text = Nothing
        rtbAusgabe.Text = Nothing
        ' ProgressBar auf 0 setzen
        ProgressBar1.Value = 0
    End Sub

    '************************************************************************************
    ' ToolStripButton1.Click:
    ' dient zur Beendigung der Anwendung
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub

    '************************************************************************************
    'ToolStripButton3_Click(...)
    'dient zur Übergabe der Steuerung an das Druckformular frmPrint
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        'Zunächst werden die Seitenkennzeichner zurückgesetzt.
        strSeite1 = Nothing
        strSeite2 = Nothing
        strSeite3 = Nothing
        nextPage2 = False
        nextPage3 = False
        'Übergabe des Dateinamens
        strTitel = "Fakultät!"

        strZusatztext = "Berechnungsergebnis:"
        ' Aufteilung des TextFeldes auf drei print-Formulare
        Dim ZN As Integer

        Dim Print As frmPrint

        For ZN = 0 To Me.rtbAusgabe.Lines.Length - 1
            If ZN < 45 Then
                strSeite1 = strSeite1 + Me.rtbAusgabe.Lines(ZN) + vbCrLf
            End If
            If ZN >= 45 And ZN < 105 Then
                strSeite2 = strSeite2 + Me.rtbAusgabe.Lines(ZN) + vbCrLf
                nextPage2 = True
            End If
            If ZN >= 105 Then
                strSeite3 = strSeite3 + Me.rtbAusgabe.Lines(ZN) + vbCrLf
                nextPage3 = True
            End If
        Next ZN
        ' An empty rtbAusgabe (nothing computed, or cleared on entering nviZahl) opens no print
        ' form.
        If strSeite1 <> Nothing Then
            Print = New frmPrint
            Print.Show()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ToolStripButton4.Click
        Dim frmInfo As New frmAbout
        frmInfo.Show()
    End Sub

    Private Sub btnBerechnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnBerechnen.Click
        Call Berechnen()
    End Sub
End Class
