Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: forms are closed after each test, and a modal window (message box,
''' dialog) that a click opens is handed to the test while its loop runs.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    ''' <summary>Runs handler on the next window that opens, once the modal loop shows it.</summary>
    Protected Shared Sub OnNextWindow(ByVal handler As Action(Of Form))
        Dim known As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim poll As New Timer With {.Interval = 100}
        AddHandler poll.Tick,
            Sub()
                Dim opened = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso Not known.Contains(f))
                If opened IsNot Nothing Then
                    poll.Dispose()
                    handler(opened)
                End If
            End Sub
        poll.Start()
    End Sub

    Protected Shared Function Shown() As Fakultät.Form1
        Dim form As New Fakultät.Form1
        form.Show()
        Return form
    End Function

    ''' <summary>n typed into nviZahl and btnBerechnen clicked.</summary>
    Protected Shared Sub Compute(ByVal form As Fakultät.Form1, ByVal n As Integer)
        form.nviZahl.Text = n.ToString
        form.btnBerechnen.PerformClick()
    End Sub

    ''' <summary>Clicks the button with this text on a window.</summary>
    Protected Shared Sub Press(ByVal window As Control, ByVal text As String)
        Descendants(Of Button)(window).First(Function(b) b.Text.Replace("&", "") = text).PerformClick()
    End Sub

    Protected Shared Function Descendants(Of T As Control)(ByVal root As Control) As IEnumerable(Of T)
        Return root.Controls.Cast(Of Control)().SelectMany(Function(c) Descendants(Of T)(c).Concat(If(TypeOf c Is T, {CType(c, T)}, {})))
    End Function

    Protected Shared Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    ''' <summary>frmPrint's document, which the form keeps private.</summary>
    Protected Shared Function PrintDocOf(ByVal form As Fakultät.frmPrint) As PrintDocument
        Return CType(GetType(Fakultät.frmPrint).GetProperty("PrintDoc", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), PrintDocument)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub
End Class
