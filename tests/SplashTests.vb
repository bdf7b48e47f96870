Imports Desktopclient
Imports Resources = Desktopclient.My.Resources.Resources

Public Class SplashTests

    <Fact>
    Public Sub SplashShowsWelcomeAndDefaultWebsiteThenCloses()
        ' Settings and the module General are shared by all tests, which run one at a time, so
        ' each test sets them before it builds the form.
        Settings.PartnerLogo = ""
        General.IsPartner = False
        Dim Welcome As New Splash
        Welcome.Show()
        Assert.Equal(Resources.InfWelcom2DTC, Welcome.Label1.Text)
        Assert.Contains(Welcome.LinkLabel1.Links.Cast(Of LinkLabel.Link), Function(l) Equals(l.LinkData, Resources.InfWebsite))
        Assert.False(General.IsPartner)
        ' Pump runs the message loop for up to five seconds, so the splash must dispose itself
        ' within that time.
        Assert.True(Pump(Function() Welcome.IsDisposed, 5))
    End Sub

    <Fact>
    Public Sub SplashLinkStartsOnlyWebsites()
        Settings.PartnerLogo = ""
        Dim Welcome As New Splash
        Welcome.Show()
        ' First throws if no link's data starts with "www".
        Dim Web As LinkLabel.Link = Welcome.LinkLabel1.Links.Cast(Of LinkLabel.Link).First(Function(l) CStr(l.LinkData).StartsWith("www"))
        ' Mono here finds no browser for Process.Start and reports the address as a missing file:
        ' what counts is that the website reached it.
        Dim Started As Exception = Record.Exception(Sub() Raise(Welcome.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Web)))
        Assert.True(Web.Visited)
        ' Raise calls the handler through reflection, which wraps any exception from it, so the
        ' inner stack trace shows whether Process.Start was reached.
        If Started IsNot Nothing Then Assert.Contains("Process.Start", Started.InnerException.StackTrace)
        Web.LinkData = Resources.InfValrolio
        ' Link data that is not a website, here a resource and then Nothing, must be handled
        ' without throwing.
        Assert.Null(Record.Exception(Sub() Raise(Welcome.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Web))))
        Web.LinkData = Nothing
        Assert.Null(Record.Exception(Sub() Raise(Welcome.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Web))))
        Welcome.Close()
    End Sub

End Class
