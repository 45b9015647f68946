' Stand-in for the NnsTextBox input control that frmManual places: a TextBox with the properties the
' designer sets. It does only what those settings say: Enter moves on (NnsNextFocus), the text is
' selected on entry (NnsSelAll), and on leaving (NnsExitCheck) a 数値 field is checked against
' NnsMinValue..NnsMaxValue and shown with NnsFormat. The other properties are kept, unused.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Windows.Forms

Public Class NnsTextBox
    Inherits TextBox

    Public Enum USE_MODE
        通常
        数値
        日付
    End Enum

    Public Enum CHAR_MODE
        通常
    End Enum

    Public Property NnsMode As USE_MODE = USE_MODE.通常
    Public Property NnsCharMode As CHAR_MODE = CHAR_MODE.通常
    Public Property NnsFormat As String = ""
    Public Property NnsMinValue As Decimal = 0
    Public Property NnsMaxValue As Decimal = Decimal.MaxValue
    Public Property NnsMsg As String = ""
    Public Property NnsNextFocus As Boolean = True
    Public Property NnsSelAll As Boolean = True
    Public Property NnsExitCheck As Boolean = True
    Public Property Nnsﾏｲﾅｽ As Boolean = False
    Public Property NnsDefault As String = ""
    Public Property NnsDecimal As Integer = 0
    Public Property NnsMaxByte As Short = 32767
    Public Property NnsOnlyChar As String = ""
    Public Property NnsErrValue As Boolean = False

    Protected Overrides Sub OnEnter(ByVal e As EventArgs)
        MyBase.OnEnter(e)
        If NnsSelAll Then Me.SelectAll()
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        If e.KeyCode = Keys.Enter AndAlso NnsNextFocus AndAlso Not e.Handled AndAlso Me.FindForm() IsNot Nothing Then
            e.SuppressKeyPress = True
            Me.FindForm().SelectNextControl(Me, True, True, True, True)
        End If
    End Sub

    Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
        MyBase.OnValidating(e)
        If Not NnsExitCheck OrElse NnsMode <> USE_MODE.数値 OrElse Me.Text = "" Then Exit Sub

        Dim decValue As Decimal
        Dim styles As NumberStyles = NumberStyles.AllowThousands Or NumberStyles.AllowDecimalPoint Or NumberStyles.AllowLeadingWhite Or NumberStyles.AllowTrailingWhite
        If Nnsﾏｲﾅｽ Then styles = styles Or NumberStyles.AllowLeadingSign
        If Not Decimal.TryParse(Me.Text, styles, CultureInfo.CurrentCulture, decValue) OrElse decValue < NnsMinValue OrElse decValue > NnsMaxValue Then
            If NnsMsg <> "" Then MessageBox.Show(NnsMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            e.Cancel = True
            Exit Sub
        End If
        If NnsFormat <> "" Then Me.Text = decValue.ToString(NnsFormat)
    End Sub
End Class
