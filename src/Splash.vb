Public Class Splash
    Delegate Sub SetOpacityEventHandler()
    Delegate Sub FormCloseEventHandler()
    Private ElapsedTime As Integer
    Private Sub Splash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Upgrade pulls user settings from the previous version's config. The flag is set
        ' afterwards so the copied value cannot reset it, and a new version's default of False
        ' makes this run once per version.
        If My.Settings.lUpgraded = False Then
            My.Settings.Upgrade()
            My.Settings.lUpgraded = True
        End If
        Label1.Text = My.Resources.InfWelcom2DTC
        'If partnerlogo exists display it
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\" & My.Settings.PartnerLogo) Then
            IsPartner = True
            LinkLabel1.LinkBehavior = LinkBehavior.NeverUnderline
            LinkLabel1.Text = My.Settings.PartnerText
            LinkLabel1.Links.Add(0, LinkLabel1.Text.Length, My.Settings.PartnerSite)
        Else
            'Standard text and website
            LinkLabel1.Links(0).LinkData = My.Resources.InfValrolio
            LinkLabel1.Links.Add(0, LinkLabel1.Text.Length, My.Resources.InfWebsite)
        End If
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
Handles LinkLabel1.LinkClicked
        ' Determine which link was clicked within the LinkLabel.
        Me.LinkLabel1.Links(LinkLabel1.Links.IndexOf(e.Link)).Visited = True
        ' Display the appropriate link based on the value of the LinkData property of the Link object.
        Dim Target As String = CType(e.Link.LinkData, String)
        ' Determine if the link was a URL.
        If Not Nothing = Target AndAlso Target.StartsWith("www") Then
            ' Launch the default web browser and set it's target to the URL.
            System.Diagnostics.Process.Start(Target)
        Else
            '  Not website
        End If
    End Sub
    Private Sub ShowOpacity()
        ' For example, opacity 0.7 shows "Opacity 70%".
        Dim OpacityPercent As Integer = Math.Round(100 * Me.Opacity)
        Me.Text = String.Format("Opacity {0}%", OpacityPercent)
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ElapsedTime = ElapsedTime + Timer1.Interval
        ' Timer1 keeps its default 100 ms interval, so fading starts on the sixth tick (600 ms).
        ' Ten steps of 0.1 then bring opacity to 0 about a second later.
        If ElapsedTime > 500 Then
            'After 1/2 second change opacity on every tick to show fade
            If Me.Opacity > 0 Then
                If Me.InvokeRequired Then
                    Me.Invoke(New SetOpacityEventHandler(AddressOf SetOpacity))
                Else
                    Me.Opacity -= 0.1
                End If
            Else
                ' Stop the timer first so no further tick runs against a closing form.
                Timer1.Enabled = False
                If Me.InvokeRequired Then
                    Me.Invoke(New FormCloseEventHandler(AddressOf Close))
                Else
                    Me.Close()
                End If
            End If
        End If
    End Sub
    Private Sub SetOpacity()
        Me.Opacity -= 0.1F
    End Sub
    Private Sub Splash_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dispose(True)
    End Sub
End Class
