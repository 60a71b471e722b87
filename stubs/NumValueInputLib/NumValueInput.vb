' Stand-in for the outside control library NumValueInputLib, which no registry serves: a TextBox
' for numbers with only the members that frmZKreis and frmBerechnung use.
Imports System.ComponentModel

Public Class NumValueInput
    Inherits TextBox

    Private ReadOnly tip As New ToolTip()
    Private tipText As String

    Public Property MinimumValue As Double
    Public Property MaximumValue As Double
    Public Property Decimale As Integer
    Public Property CalculateExact As Boolean
    Public Property NegativValue As Boolean
    Public Property ErrorColor As Color
    Public Property NegativColor As Color
    Public Property ErrorMsg As String
    Public Property ErrorNegativMsg As String
    Public Property ErrorMinMaxMsg As String
    Public Property ErrorMsgPart As String
    Public Property ErrorMsgTitle As String

    ''' <summary>
    ''' The number in the box's Text, read as the user types; text that is no number gives 0.
    ''' </summary>
    Public Property NumValue As Double
        Get
            Dim value As Double
            If Not Lesen(value) Then Return 0
            If CalculateExact Then Return value
            Return Math.Round(value, Decimale, MidpointRounding.AwayFromZero)
        End Get
        Set(ByVal value As Double)
            Text = CStr(value)
        End Set
    End Property

    Public Property ToolTip As String
        Get
            Return tipText
        End Get
        Set(ByVal value As String)
            tipText = value
            tip.SetToolTip(Me, value)
        End Set
    End Property

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        Dim value As Double
        If Not Lesen(value) Then
            ForeColor = ErrorColor
        ElseIf value < 0 Then
            ForeColor = NegativColor
        Else
            ForeColor = SystemColors.WindowText
        End If
        MyBase.OnTextChanged(e)
    End Sub

    ''' <summary>
    ''' A wrong entry is answered by a Yes/No box: Yes sets it to 0, No keeps the focus here.
    ''' </summary>
    Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
        Dim value As Double
        Dim msg As String = Nothing
        If Not Lesen(value) Then
            msg = ErrorMsg
        ElseIf NegativValue And value < 0 Then
            msg = ErrorNegativMsg
        ElseIf value < MinimumValue Or value > MaximumValue Then
            msg = ErrorMinMaxMsg
        End If
        If msg Is Nothing Then
            Text = FormatNumber(value, Decimale, TriState.True, TriState.False, TriState.False)
        ElseIf MessageBox.Show(msg & " " & ErrorMsgPart, ErrorMsgTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
            NumValue = 0
        Else
            e.Cancel = True
        End If
        MyBase.OnValidating(e)
    End Sub

    ''' <summary>
    ''' Reads the box's Text as a number in the current culture; False when it is none.
    ''' </summary>
    Private Function Lesen(ByRef value As Double) As Boolean
        Return Double.TryParse(Text.Trim(), value)
    End Function
End Class
