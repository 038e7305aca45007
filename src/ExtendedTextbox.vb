''' <summary>
''' A TextBox that can refuse the keys that do not make a number, trim its text when it is left and
''' select it all when it is entered.
''' </summary>
Public Class ExtendedTextbox
    Inherits TextBox

    Public Enum KeystrokeOption
        AllKeys
        NumbersOnly
    End Enum

    Public Property KeyStrokes As KeystrokeOption = KeystrokeOption.AllKeys
    Public Property DecimalPoint As Boolean
    Public Property ThousandsSeparator As Boolean
    Public Property MinusSign As Boolean
    Public Property TrimSpaces As Boolean
    Public Property HighlightText As Boolean

    Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
        If KeyStrokes = KeystrokeOption.NumbersOnly Then
            ' The separators and the sign are those of the current culture.
            Dim format As Globalization.NumberFormatInfo = Globalization.NumberFormatInfo.CurrentInfo
            Dim key As String = e.KeyChar
            e.Handled = Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) _
                OrElse (DecimalPoint AndAlso key = format.NumberDecimalSeparator) _
                OrElse (ThousandsSeparator AndAlso key = format.NumberGroupSeparator) _
                OrElse (MinusSign AndAlso key = format.NegativeSign))
        End If
        MyBase.OnKeyPress(e)
    End Sub

    Protected Overrides Sub OnLeave(e As EventArgs)
        If TrimSpaces Then Text = Text.Trim()
        MyBase.OnLeave(e)
    End Sub

    Protected Overrides Sub OnEnter(e As EventArgs)
        If HighlightText Then SelectAll()
        MyBase.OnEnter(e)
    End Sub

End Class
