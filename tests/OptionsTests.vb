Imports Desktopclient
Imports Resources = Desktopclient.My.Resources.Resources

''' <summary>
''' Tests of the options dialog: server address and port, input checks, the table slider, and
''' reconnecting.
''' </summary>
Public Class OptionsTests

    Private Function OpenOptions() As frmOptionsForm
        Dim Options As New frmOptionsForm
        ' txtMaxTable_TextChanged casts the owner to Mainform.
        Options.Owner = New Mainform
        ' The dialog is shown modeless so the test can set its controls and press its buttons
        ' directly.
        Options.Show()
        Return Options
    End Function

    <Fact>
    Public Sub OptionsLoadsAndSavesTheServerAddress()
        Settings.IpAddress = "10.1.2.3"
        Dim Options As frmOptionsForm = OpenOptions()
        Assert.Equal({10, 1, 2, 3}, {Options.listAdr1.SelectedIndex, Options.listAdr2.SelectedIndex, Options.listAdr3.SelectedIndex, Options.listAdr4.SelectedIndex})
        Options.listAdr1.SelectedIndex = 127
        Options.listAdr2.SelectedIndex = 0
        Options.listAdr3.SelectedIndex = 0
        Options.listAdr4.SelectedIndex = 1
        Options.txtPortNum.Text = "10300"
        ' With valid input, OK saves the settings, updates General.MYIPADDRESS and disposes the
        ' dialog.
        Options.btnOK.PerformClick()
        Assert.True(Options.IsDisposed)
        Assert.Equal("127.0.0.1", Settings.IpAddress)
        Assert.Equal("127.0.0.1", General.MYIPADDRESS)
        Assert.Equal("10300", Settings.PortNumber)
    End Sub

    <Fact>
    Public Sub OptionsRefusesAZeroFirstPartOrAnEmptyPort()
        Settings.IpAddress = "0.0.0.0"
        Dim Options As frmOptionsForm = OpenOptions()
        Dim Shown As New List(Of String)
        Dim Watch As Timer = CloseMessageBoxes(Shown)
        ' The first OK is refused for the zero first part. The second, with that part fixed, is
        ' refused for the empty port. The dialog stays open and nothing is saved.
        Options.btnOK.PerformClick()
        Options.listAdr1.SelectedIndex = 127
        Options.txtPortNum.Text = ""
        Options.btnOK.PerformClick()
        Watch.Stop()
        Assert.Equal({Resources.ErrInvalidIAddress, Resources.ErrInvalidPortNumber}, Shown)
        Assert.True(Options.Visible)
        Assert.Equal("0.0.0.0", Settings.IpAddress)
        Options.btnCancel.PerformClick()
        ' Cancel also disposes the dialog.
        Assert.True(Options.IsDisposed)
    End Sub

    <Fact>
    Public Sub TableSliderFollowsMaxTables()
        Using Server As New Peer
            Settings.MaxTable = "12"
            Dim Main As Mainform = OpenMain(Server.Port)
            ' The MaxTable text "12" becomes the slider's Maximum when the main window loads.
            Assert.Equal(12, Main.TrackBar1.Maximum)
            Dim Seen As Integer
            WhenOpen(Function(f) TypeOf f Is frmOptionsForm, Sub(f)
                                                                 CType(f, frmOptionsForm).txtMaxTable.Text = "7"
                                                                 ' Seen is read before Cancel, proving that typing a
                                                                 ' new maximum changes the owner's slider at once.
                                                                 Seen = Main.TrackBar1.Maximum
                                                                 CType(f, frmOptionsForm).btnCancel.PerformClick()
                                                             End Sub)
            Main.btnOptions.PerformClick()
            Assert.Equal(7, Seen)
            Main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub OptionsOkConnectsAgainWithTheSavedPort()
        ' Two peers on different ports. After OK, the main window must reach the second, and the
        ' first must see its socket closed, because Connect closes the old connection.
        Using First As New Peer, Second As New Peer
            Dim Main As Mainform = OpenMain(First.Port)
            Assert.True(Pump(AddressOf First.Connected))
            WhenOpen(Function(f) TypeOf f Is frmOptionsForm, Sub(f)
                                                                 CType(f, frmOptionsForm).txtPortNum.Text = CStr(Second.Port)
                                                                 CType(f, frmOptionsForm).btnOK.PerformClick()
                                                             End Sub)
            Main.btnOptions.PerformClick()
            Assert.True(Pump(AddressOf Second.Connected))
            Assert.True(Pump(AddressOf First.Closed))
            Main.Close()
        End Using
    End Sub

End Class
