Imports System.Windows.Forms

''' <summary>
''' Grid checkbox column that reports a null cell as unchecked.
''' </summary>
Public Class NoNullBoolColumn
    Inherits DataGridBoolColumn

    'Methode Overriden deze geeft problemen met databinding in datagrid. als bool=null dan true (vb bug)

    Protected Overrides Function GetColumnValueAtRow(ByVal lm As System.Windows.Forms.CurrencyManager, ByVal row As Integer) As Object
        ' A DBNull cell is returned as False so the checkbox draws unchecked; other values pass
        ' through unchanged.
        If Convert.DBNull.Equals(MyBase.GetColumnValueAtRow(lm, row)) Then
            Return False
        Else
            Return MyBase.GetColumnValueAtRow(lm, row)
        End If
    End Function

End Class
