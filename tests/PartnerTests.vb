Imports Desktopclient
Imports Resources = Desktopclient.My.Resources.Resources

''' <summary>
''' Tests of the partner dialog: the password gate, the web-address check, saving the logo, and how
''' the splash window uses the saved partner data.
''' </summary>
Public Class PartnerTests

    ''' <summary>
    ''' Opens the dialog and logs in with the password these tests accept.
    ''' </summary>
    Private Function LoggedIn() As frmPartner
        Dim Partner As New frmPartner
        Partner.Show()
        Partner.txtPassword.Text = "turnover"
        Partner.btnLogin.PerformClick()
        Return Partner
    End Function

    ''' <summary>
    ''' Answers the open-logo dialog with the given file.
    ''' </summary>
    Private Sub ChooseFile(ByVal Path As String)
        ' The file dialog is recognised by its InfOpenImageFileDialog title. The path is typed
        ' into its editable combo box and Open is pressed.
        WhenOpen(Function(f) f.Text = Resources.InfOpenImageFileDialog, Sub(f)
                                                                            FindControl(Of ComboBox)(f, Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Path
                                                                            FindControl(Of Button)(f, Function(b) b.Text = "Open").PerformClick()
                                                                        End Sub)
    End Sub

    <Fact>
    Public Sub PartnerOpensWithAltInOptionsAndShowsFieldsOnlyAfterThePassword()
        Dim Options As New frmOptionsForm
        ' An owner Mainform is needed here as in OptionsTests.
        Options.Owner = New Mainform
        Options.Show()
        Dim HiddenBeforeLogin, ClosedByWrongPassword As Boolean
        WhenOpen(Function(f) TypeOf f Is frmPartner, Sub(f)
                                                         Dim Guess As frmPartner = CType(f, frmPartner)
                                                         HiddenBeforeLogin = Not Guess.txtWebAddress.Visible
                                                         Guess.txtPassword.Text = "guess"
                                                         Guess.btnLogin.PerformClick()
                                                         ' A wrong password must hide the dialog. It is
                                                         ' closed here only if it is still visible, so no
                                                         ' window is left open.
                                                         ClosedByWrongPassword = Not Guess.Visible
                                                         If Not ClosedByWrongPassword Then Guess.Close()
                                                     End Sub)
        ' Alt+P released on the options dialog opens the partner dialog, which the WhenOpen
        ' handler then answers.
        Raise(Options, "OnKeyUp", New KeyEventArgs(Keys.P Or Keys.Alt))
        Options.Close()
        Assert.True(HiddenBeforeLogin)
        Assert.True(ClosedByWrongPassword)
        Dim Partner As frmPartner = LoggedIn()
        Assert.True(Partner.txtWebAddress.Visible)
        Assert.True(Partner.btnSave.Visible)
        ' After login, the password box hides and the partner fields show.
        Assert.False(Partner.txtPassword.Visible)
        Partner.Close()
    End Sub

    <Fact>
    Public Sub PartnerWebAddressMustStartWithWww()
        Dim Partner As frmPartner = LoggedIn()
        Dim Shown As New List(Of String)
        Dim Watch As Timer = CloseMessageBoxes(Shown)
        Partner.txtWebAddress.Text = "bakery.example"
        Assert.False(Partner.ValidateChildren())
        Partner.txtWebAddress.Text = "www.bakery.example"
        Assert.True(Partner.ValidateChildren())
        Watch.Stop()
        ' Exactly one box is expected, from the failing validation only.
        Assert.Equal({Resources.ErrNoValidWWW}, Shown)
        Partner.Close()
    End Sub

    <Fact>
    Public Sub PartnerLogoIsSavedShownAndLinkedOnTheNextStart()
        ' A blank 30×20 PNG serves as the chosen logo. It is saved into the startup folder as
        ' "partner" plus the extension taken from the picture box's Tag.
        Dim Chosen As String = IO.Path.Combine(IO.Path.GetTempPath, "logo-test.png")
        Dim Saved As String = Application.StartupPath & "\partner.png"
        Using Logo As New Bitmap(30, 20)
            Logo.Save(Chosen, Imaging.ImageFormat.Png)
        End Using
        Dim Working As String = Environment.CurrentDirectory
        Try
            Dim Partner As frmPartner = LoggedIn()
            ChooseFile(Chosen)
            Partner.btnOpenPartnerLogo.PerformClick()
            Assert.Equal(".png", Partner.picPartner.Tag)
            Partner.txtPartnerText.Text = "Bread from the corner bakery"
            Partner.txtWebAddress.Text = "www.bakery.example"
            Partner.btnSave.PerformClick()
            Assert.True(IO.File.Exists(Saved))
            ' Only the file name is kept in the setting. Mainform's Load joins it with the startup
            ' folder.
            Assert.Equal("partner.png", Settings.PartnerLogo)
            ' Saving also puts the same Image object into the main window's partner box.
            Assert.Same(Partner.picPartner.Image, main.fMain.picPartner.Image)
            Partner.Close()

            ' The dialog finds the logo in the startup folder when the program runs elsewhere.
            Environment.CurrentDirectory = IO.Path.GetTempPath
            Dim Again As frmPartner = LoggedIn()
            Dim Found As Image = Again.picPartner.Image
            Again.Close()
            Assert.NotNull(Found)

            ' The splash sets IsPartner and shows the saved partner text as a link whose LinkData
            ' is the web address.
            Dim Welcome As New Splash
            Welcome.Show()
            Assert.True(General.IsPartner)
            Assert.Equal("Bread from the corner bakery", Welcome.LinkLabel1.Text)
            Assert.Contains(Welcome.LinkLabel1.Links.Cast(Of LinkLabel.Link), Function(l) Equals(l.LinkData, "www.bakery.example"))
            Welcome.Close()
        Finally
            Environment.CurrentDirectory = Working
            IO.File.Delete(Chosen)
            IO.File.Delete(Saved)
            Settings.PartnerLogo = ""
            General.IsPartner = False
        End Try
    End Sub

    <Fact>
    Public Sub OpenLogoRefusesAFileThatIsNoImage()
        Dim Chosen As String = IO.Path.Combine(IO.Path.GetTempPath, "not-a-logo.png")
        ' A text file with a .png name makes Image.FromFile throw. OpenImageFile catches it, shows
        ' ErrLoadFile and leaves the box without an image.
        IO.File.WriteAllText(Chosen, "text")
        Try
            Dim Box As New PictureBox
            Dim Shown As New List(Of String)
            Dim Watch As Timer = CloseMessageBoxes(Shown)
            ChooseFile(Chosen)
            General.OpenImageFile(Box)
            Watch.Stop()
            Assert.Equal({Resources.ErrLoadFile}, Shown)
            Assert.Null(Box.Image)
        Finally
            IO.File.Delete(Chosen)
        End Try
    End Sub

End Class
