' Stand-in for the outside NumValueInputLib control, which no registry serves: a TextBox for
' numeric input, written from what Fakultät's Form1 calls. It holds only those members.

''' <summary>
''' A TextBox whose NumValue follows its text, and which checks the input when the user leaves it.
''' </summary>
Public Class NumValueInput
    Inherits TextBox

    Private ReadOnly tip As New System.Windows.Forms.ToolTip
    Private tipText As String
    Private numberValue As Double

    ''' <summary>Kept for the designer; nothing in this stand-in depends on it.</summary>
    Public Property CalculateExact As Boolean
    Public Property Decimale As Integer
    Public Property ErrorColor As Color = Color.Red
    Public Property ErrorMinMaxMsg As String
    Public Property ErrorMsg As String
    Public Property ErrorMsgPart As String
    Public Property ErrorMsgTitle As String
    Public Property ErrorNegativMsg As String
    Public Property MaximumValue As Double = Double.MaxValue
    Public Property MinimumValue As Double = Double.MinValue
    Public Property NegativColor As Color = Color.Red
    Public Property NegativValue As Boolean = True

    ''' <summary>The number in the text; setting it writes the text with Decimale places.</summary>
    Public Property NumValue As Double
        Get
            Return numberValue
        End Get
        Set(ByVal newValue As Double)
            Text = newValue.ToString("F" & Decimale)
        End Set
    End Property

    Public Property ToolTip As String
        Get
            Return tipText
        End Get
        Set(ByVal newText As String)
            tipText = newText
            tip.SetToolTip(Me, newText)
        End Set
    End Property

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        Dim parsed As Double
        If Double.TryParse(Text, parsed) Then numberValue = parsed
        MyBase.OnTextChanged(e)
    End Sub

    ''' <summary>
    ''' Refuses input that is not a number, negative where that is not allowed, or out of range;
    ''' the focus then stays in the field.
    ''' </summary>
    Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
        Dim parsed As Double
        If Not Double.TryParse(Text, parsed) Then
            If MessageBox.Show(ErrorMsg & vbCrLf & ErrorMsgPart, ErrorMsgTitle, MessageBoxButtons.YesNo,
                               MessageBoxIcon.Question) = DialogResult.Yes Then
                NumValue = 0
            Else
                ForeColor = ErrorColor
                e.Cancel = True
                Return
            End If
        End If
        Dim refusal As String = Nothing
        If numberValue < 0 AndAlso Not NegativValue Then
            refusal = ErrorNegativMsg
        ElseIf numberValue < MinimumValue OrElse numberValue > MaximumValue Then
            refusal = ErrorMinMaxMsg
        End If
        If refusal IsNot Nothing Then
            ForeColor = ErrorColor
            MessageBox.Show(refusal, ErrorMsgTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            e.Cancel = True
        ElseIf numberValue < 0 Then
            ForeColor = NegativColor
        Else
            ForeColor = SystemColors.WindowText
        End If
        MyBase.OnValidating(e)
    End Sub
End Class
