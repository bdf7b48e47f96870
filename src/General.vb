''' <summary>
''' Values shared by the forms and the connection, and the image picker of the partner dialog.
''' </summary>
Module General

    Public MYIPADDRESS As String
    Public PORT_NUM As Integer
    Public IsPartner As Boolean

    ''' <summary>
    ''' Lets the user pick an image; it goes into the box and its extension, with the dot, into
    ''' the box's Tag.
    ''' </summary>
    Public Sub OpenImageFile(ByVal picBox As PictureBox)
        Dim OpenDialog As New OpenFileDialog
        OpenDialog.Title = My.Resources.InfOpenImageFileDialog
        OpenDialog.Filter = "Images|*.bmp;*.jpg;*.gif;*.png;*.tif;*.emf;*.wmf;*.ico"
        If OpenDialog.ShowDialog() = DialogResult.OK Then
            Try
                picBox.Image = Image.FromFile(OpenDialog.FileName)
                picBox.Tag = System.IO.Path.GetExtension(OpenDialog.FileName)
            Catch ex As Exception
                MsgBox(My.Resources.ErrLoadFile, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, Application.ProductName)
            End Try
        End If
    End Sub

End Module
