Imports System.Globalization
Imports System.Numerics
Imports System.Threading

''' <summary>The main window's jobs: start, compute, input checking, clearing, information, quit.</summary>
Public Class Form1Tests
    Inherits FormTest

    ''' <summary>The start as My.Application makes it, without its message loop.</summary>
    Private Class Start
        Inherits Fakultät.My.MyApplication

        ''' <summary>
        ''' OnCreateMainForm is the protected step in which My.Application assigns MainForm, so
        ''' calling it directly yields the start window without Application.Run taking over the
        ''' thread.
        ''' </summary>
        Public Function CreateMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Public Sub StartShowsTheMainWindowWithOneInTheField()
        Dim form = CType(New Start().CreateMainForm(), Fakultät.Form1)
        form.Show()
        Assert.StartsWith("Berechnung der Fakultät", form.Text)
        Assert.Equal("1", form.nviZahl.Text)
        Assert.Equal(1.0, form.nviZahl.NumValue)
        Assert.Equal("", form.lblErgebnis.Text)
        Assert.Equal("", form.rtbAusgabe.Text)
    End Sub

    <Fact>
    Public Sub ComputeWritesEveryDigitInLinesOf84()
        Dim form = Shown()
        Compute(form, 120)
        ' The expected digits come from an exact BigInteger product of 1 to 120, which has 199
        ' digits.
        Dim expected = Enumerable.Range(1, 120).Aggregate(BigInteger.One, Function(p, k) p * k).ToString
        Dim lines = form.rtbAusgabe.Lines
        Assert.Equal("Fakultät von 120! = ", lines(0))
        ' The 199 digits split as 84 + 84 + 31, and the trailing empty entry means the output ends
        ' with a line break.
        Assert.Equal({84, 84, 31, 0}, lines.Skip(1).Select(Function(l) l.Length))
        Assert.Equal(expected, String.Concat(lines.Skip(1)))
        ' The mantissa is cut, not rounded: 120! = 6.6895... E+198.
        Assert.Equal("Fakultät 120! ist 199-stellig und beträgt: 6,68E+198" & vbCrLf &
                     "nachstehend ist die volle Stellenzahl dargestellt.", form.lblErgebnis.Text)
        Assert.EndsWith(" s", form.lblSekunden.Text)
        ' Find also searches nested containers, and Single fails unless exactly one bar has this
        ' name; after computing 120 its value is expected to equal n.
        Assert.Equal(120, form.Controls.Find("ProgressBar1", True).Cast(Of ProgressBar)().Single().Value)
    End Sub

    <Fact>
    Public Sub ComputeUpToFourGivesTheShortFormWithTheCulturesSeparator()
        Dim culture = Thread.CurrentThread.CurrentCulture
        ' Under de-DE the decimal separator is a comma; 4! = 24 has 2 digits, so the short form
        ' reads 2,40E+01.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Try
            Dim form = Shown()
            Compute(form, 4)
            Assert.Equal("24", form.rtbAusgabe.Lines(1))
            Assert.StartsWith("Fakultät 4! ist 2-stellig und beträgt: 2,40E+01" & vbCrLf, form.lblErgebnis.Text)
        Finally
            ' Restoring in Finally keeps the changed culture out of later tests even when an
            ' assertion fails.
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub InputOutsideOneTo3000IsRefusedWithTheRangeMessage()
        Dim form = Shown()
        Dim caption As String = Nothing
        form.nviZahl.Text = "3001"
        ' The message box is modal and blocks ValidateChildren, so the handler is registered
        ' first; it records the caption and presses OK from inside the box's loop.
        OnNextWindow(Sub(box)
                         caption = box.Text
                         Press(box, "OK")
                     End Sub)
        ' 3001 lies above the range, so validation is cancelled and ValidateChildren returns
        ' False.
        Assert.False(form.ValidateChildren())
        Assert.Equal("Eingabefehler", caption)
        Assert.Equal(Color.Red, form.nviZahl.ForeColor)
        form.nviZahl.Text = "3000"
        Assert.True(form.ValidateChildren())
    End Sub

    <Fact>
    Public Sub EnteringTheFieldClearsTheResult()
        Dim form = Shown()
        Compute(form, 10)
        ' Focus moves away first, because setting ActiveControl to the control that already holds
        ' it would not enter the field again.
        form.ActiveControl = form.btnBerechnen
        form.ActiveControl = form.nviZahl
        Assert.Equal("", form.lblErgebnis.Text)
        Assert.Equal("", form.lblSekunden.Text)
        Assert.Equal("", form.rtbAusgabe.Text)
        Assert.Equal(0, form.Controls.Find("ProgressBar1", True).Cast(Of ProgressBar)().Single().Value)
    End Sub

    <Fact>
    Public Sub InformationShowsTitleAndVersionAndCloses()
        Dim form = Shown()
        form.ToolStripButton4.PerformClick()
        ' The window is read right after the click with no modal handler, so the click is expected
        ' to show it modelessly.
        Dim about = OpenForm(Of Fakultät.frmAbout)()
        Assert.Contains("Fakultät", about.lblTitel.Text)
        Assert.Contains(GetType(Fakultät.Form1).Assembly.GetName().Version.ToString, about.lblTitel.Text)
        about.btnOK.PerformClick()
        ' Once closed, the window is no longer in Application.OpenForms, so the lookup gives
        ' Nothing.
        Assert.Null(OpenForm(Of Fakultät.frmAbout)())
    End Sub

    <Fact>
    Public Sub QuitClosesTheMainWindow()
        Dim form = Shown()
        form.ToolStripButton1.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub
End Class
