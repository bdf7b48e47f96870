''' <summary>
''' Partner advertising editor, reached through a password gate: on load only the controls tagged
''' "neutral" (the login controls) are shown, and the correct password swaps that visibility so the
''' editing controls appear. The web address, text and logo are read from My.Settings on load and
''' written back by the save button. The logo file lives in the application's startup folder, and
''' the settings only reach disk when the form closes.
''' </summary>
Public Class frmPartner

    Private Sub txtWebAddress_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtWebAddress.Validating
        ' Address should start with www.
        If Strings.Left(txtWebAddress.Text, 4) <> "www." Or Strings.Left(txtWebAddress.Text, 4) = "WWW." Then
            MsgBox(My.Resources.ErrNoValidWWW, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Application.ProductName)
            e.Cancel = True
        End If
    End Sub

    Private Sub frmPartner_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' btnSave only changes the in-memory settings, so this save is what persists them.
        My.Settings.Save()
    End Sub

    Private Sub frmPartner_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Make all invisible except the login controls
        For Each ctrlX As Control In Me.Controls
            ' Controls with no Tag compare as not "neutral" and are hidden as well.
            If ctrlX.Tag <> "neutral" Then
                ctrlX.Visible = False
            Else
                ctrlX.Visible = True
            End If
        Next

        txtPartnerText.Text = My.Settings.PartnerText
        txtWebAddress.Text = My.Settings.PartnerSite
        ' The logo is kept in the startup folder, whatever the working folder is.
        If My.Settings.PartnerLogo.ToString <> String.Empty And My.Computer.FileSystem.FileExists(Application.StartupPath & "\" & My.Settings.PartnerLogo.ToString) Then
            Try
                picPartner.Load(Application.StartupPath & "\" & My.Settings.PartnerLogo)
                ' Logos over 120 by 90 pixels are stretched to fit the box, so a 200x80 logo is
                ' stretched while a 100x60 one is centred.
                If picPartner.Image.Height > 90 Or picPartner.Image.Width > 120 Then
                    picPartner.SizeMode = PictureBoxSizeMode.StretchImage
                Else
                    picPartner.SizeMode = PictureBoxSizeMode.CenterImage
                End If
                picPartner.Invalidate()
            Catch ex As Exception
                ' Load errors are shown in the status bar rather than stopping the form.
                statusInfo.Text = ex.ToString
            End Try
        End If

        ' Focus starts in the password box, since only the login controls are visible at this
        ' point.
        txtPassword.Select()

    End Sub

    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        ' Show all controls except the login controls
        Select Case txtPassword.Text
            ' Only an exact match reveals the editor; any other entry closes the form.
            Case My.Settings.PartnerPassword
                For Each ctrlX As Control In Me.Controls
                    If ctrlX.Tag <> "neutral" Then
                        ctrlX.Visible = True
                    Else
                        ctrlX.Visible = False
                    End If
                Next
            Case Else
                Me.Close()
        End Select
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' Save new settings for the partner advertising to the settings
        '----------------------------------------------------------------------------------------------------
        Try
            My.Settings.PartnerSite = txtWebAddress.Text
            My.Settings.PartnerText = txtPartnerText.Text
        Catch ex As Exception
            statusInfo.Text = ex.ToString
        End Try

        Dim strAppPath As String = Application.StartupPath

        Try
            ' The Tag is read as the logo's file extension and chooses the save format. A Tag of
            ' Nothing throws here and the error lands in the status bar.
            Select Case picPartner.Tag.ToString.ToUpper
                Case ".BMP"
                    picPartner.Image.Save(strAppPath & "\partner" & picPartner.Tag, System.Drawing.Imaging.ImageFormat.Bmp)
                Case ".JPG"
                    picPartner.Image.Save(strAppPath & "\partner" & picPartner.Tag, System.Drawing.Imaging.ImageFormat.Jpeg)
                Case ".WMF"
                    picPartner.Image.Save(strAppPath & "\partner" & picPartner.Tag, System.Drawing.Imaging.ImageFormat.Png)
                Case ".GIF"
                    picPartner.Image.Save(strAppPath & "\partner" & picPartner.Tag, System.Drawing.Imaging.ImageFormat.Gif)
                Case ".PNG"
                    picPartner.Image.Save(strAppPath & "\partner" & picPartner.Tag, System.Drawing.Imaging.ImageFormat.Png)
                Case ".TIF"
                    picPartner.Image.Save(strAppPath & "\partner" & picPartner.Tag, System.Drawing.Imaging.ImageFormat.Tiff)
                Case ".EMF"
                    picPartner.Image.Save(strAppPath & "\partner" & picPartner.Tag, System.Drawing.Imaging.ImageFormat.Emf)
                Case ".WMF"
                    picPartner.Image.Save(strAppPath & "\partner" & picPartner.Tag, System.Drawing.Imaging.ImageFormat.Wmf)
                Case ".ICO"
                    picPartner.Image.Save(strAppPath & "\partner" & picPartner.Tag, System.Drawing.Imaging.ImageFormat.Icon)
            End Select
            ' Only the file name is stored, because Load rebuilds the full path from the startup
            ' folder.
            My.Settings.PartnerLogo = "partner" & picPartner.Tag
            ' The main form's logo is updated at once, so the change shows without a restart.
            fMain.picPartner.Image = picPartner.Image
            fMain.picPartner.Invalidate()
        Catch ex As Exception
            statusInfo.Text = ex.ToString
        End Try

    End Sub

    Private Sub btnOpenPartnerLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenPartnerLogo.Click
        ' Pass picturebox to opening routine
        General.OpenImageFile(picPartner)
    End Sub

End Class
