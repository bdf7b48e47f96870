' Stand-in for the numeric text box of an outside controls library that can't be had here:
' a TextBox that takes digits only, plus the decimal separator unless IntegerOnly and a minus
' unless PositiveOnly.
Imports System.Globalization
Imports System.Windows.Forms

Namespace DolesoftControls

    Public Class NumericTextBox
        Inherits TextBox

        Private _IntegerOnly As Boolean
        Private _PositiveOnly As Boolean

        Public Property IntegerOnly() As Boolean
            Get
                Return _IntegerOnly
            End Get
            Set(ByVal value As Boolean)
                _IntegerOnly = value
            End Set
        End Property

        Public Property PositiveOnly() As Boolean
            Get
                Return _PositiveOnly
            End Get
            Set(ByVal value As Boolean)
                _PositiveOnly = value
            End Set
        End Property

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            Dim Typed As String = e.KeyChar.ToString
            If Not (Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) _
                    OrElse (Not IntegerOnly AndAlso Typed = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) _
                    OrElse (Not PositiveOnly AndAlso Typed = CultureInfo.CurrentCulture.NumberFormat.NegativeSign)) Then
                e.Handled = True
            End If
            MyBase.OnKeyPress(e)
        End Sub

    End Class

End Namespace
