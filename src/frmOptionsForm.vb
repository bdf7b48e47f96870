' Options dialog that shows the saved settings, lets the user edit them and writes them back on
' OK. On load, LoadSettings fills the text boxes and FillIPBox fills four combo boxes with 0–255
' and selects the stored address. Because item i sits at index i, SelectedIndex is used as the
' octet value throughout. SaveSettings checks the fields and stores them, and the dialog closes
' only if it succeeds. Editing the max-table box also updates the owner form's TrackBar1 at once.
Partial Public Class frmOptionsForm

    ''' <summary>
    ''' Releasing a key while Alt is held opens frmPartner modally on top of this dialog.
    ''' </summary>
    Private Sub OptionsForm_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp

        If e.Alt Then
            frmPartner.ShowDialog()
        End If

    End Sub

    Private Sub OptionsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim versie As System.Reflection.AssemblyName = System.Reflection.Assembly.GetExecutingAssembly.GetName

        lblversion.Text = String.Format("Version {0}.{1}.{2}", versie.Version.Major, versie.Version.Minor, versie.Version.Build)

        ' LoadSettings sets txtMaxTable.Text, which raises txtMaxTable_TextChanged, so the owner
        ' must already be a Mainform before this form loads.
        LoadSettings()
        FillIPBox()

    End Sub

    Private Sub OptionsForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Returns False, leaving the dialog open, if an address box has no selection, the first octet
    ''' is 0, or the port is empty. Any exception while assigning or saving also returns False, with
    ''' no message. Settings assigned before the failure stay changed in memory but are not saved.
    ''' </summary>
    Private Function SaveSettings() As Boolean

        If listAdr1.SelectedIndex = -1 OrElse listAdr1.SelectedIndex = 0 OrElse _
            listAdr2.SelectedIndex = -1 OrElse _
            listAdr3.SelectedIndex = -1 OrElse _
            listAdr4.SelectedIndex = -1 Then
            MsgBox(My.Resources.ErrInvalidIAddress, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, System.Windows.Forms.Application.ProductName)
            Return False
        ElseIf txtPortNum.Text = String.Empty Then
            MsgBox(My.Resources.ErrInvalidPortNumber, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, System.Windows.Forms.Application.ProductName)
            Return False
        End If

        Try
            My.Settings.CryptPassphrase = textPassword.Text

            My.Settings.MaxTable = txtMaxTable.Text
            My.Settings.IpAddress = String.Format("{0}.{1}.{2}.{3}", listAdr1.SelectedIndex, listAdr2.SelectedIndex, listAdr3.SelectedIndex, listAdr4.SelectedIndex)

            ' Sets the address used elsewhere through General, taken from the combo texts instead
            ' of the indexes.
            General.MYIPADDRESS = listAdr1.Text & "." & listAdr2.Text & "." & listAdr3.Text & "." & listAdr4.Text
            My.Settings.PortNumber = txtPortNum.Text
            My.Settings.Company = txtBedrijfsnaam.Text
            My.Settings.Save()
        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function

    Private Sub LoadSettings()

        textPassword.Text = My.Settings.CryptPassphrase


        txtMaxTable.Text = My.Settings.MaxTable

        txtPortNum.Text = My.Settings.PortNumber
        txtBedrijfsnaam.Text = My.Settings.Company

    End Sub

    ''' <summary>
    ''' Must run before any SelectedIndex is set, since selecting index n needs at least n+1 items
    ''' to exist.
    ''' </summary>
    Private Sub FillIPBox()

        ' ComboBox invullen met de mogelijke getallen voor een IP address
        For i As Integer = 0 To 255
            listAdr1.Items.Add(i)
            listAdr2.Items.Add(i)
            listAdr3.Items.Add(i)
            listAdr4.Items.Add(i)
        Next i

        Dim MyIpAddress As String = My.Settings.IpAddress
        Try
            Dim IP() As String = MyIpAddress.Split(".".ToCharArray)
            If IP.Length = 4 Then
                listAdr1.SelectedIndex = Convert.ToInt32(IP(0))
                listAdr2.SelectedIndex = Convert.ToInt32(IP(1))
                listAdr3.SelectedIndex = Convert.ToInt32(IP(2))
                listAdr4.SelectedIndex = Convert.ToInt32(IP(3))

            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Casts Owner to Mainform and converts the typed text with CInt on every change, so the
    ''' trackbar's maximum follows the box as the user types.
    ''' </summary>
    Private Sub txtMaxTable_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaxTable.TextChanged
        CType(Me.Owner, Mainform).TrackBar1.Maximum = CInt(txtMaxTable.Text)
    End Sub

    ''' <summary>
    ''' Each editable control turns yellow while it has focus and white when it loses it, marking
    ''' the active field.
    ''' </summary>
    Private Sub txtBedrijfsnaam_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBedrijfsnaam.GotFocus
        txtBedrijfsnaam.BackColor = Color.Yellow
    End Sub

    Private Sub txtBedrijfsnaam_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBedrijfsnaam.LostFocus
        txtBedrijfsnaam.BackColor = Color.White
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The dialog closes with OK only after a successful save; on failure it stays open so the
        ' user can correct the fields.
        If SaveSettings() Then
            DialogResult = DialogResult.OK
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Closes without saving, so My.Settings keeps its previous values.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Private Sub txtMaxTable_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaxTable.GotFocus
        txtMaxTable.BackColor = Color.Yellow
    End Sub

    Private Sub txtMaxTable_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaxTable.LostFocus
        txtMaxTable.BackColor = Color.White
    End Sub

    Private Sub txtPortNum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPortNum.GotFocus
        txtPortNum.BackColor = Color.Yellow
    End Sub

    Private Sub txtPortNum_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPortNum.LostFocus
        txtPortNum.BackColor = Color.White
    End Sub

    Private Sub listAdr1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles listAdr1.GotFocus
        listAdr1.BackColor = Color.Yellow
    End Sub

    Private Sub listAdr1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles listAdr1.LostFocus
        listAdr1.BackColor = Color.White
    End Sub

    Private Sub listAdr2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles listAdr2.GotFocus
        listAdr2.BackColor = Color.Yellow
    End Sub

    Private Sub listAdr2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles listAdr2.LostFocus
        listAdr2.BackColor = Color.White
    End Sub

    Private Sub listAdr3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles listAdr3.GotFocus
        listAdr3.BackColor = Color.Yellow
    End Sub

    Private Sub listAdr3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles listAdr3.LostFocus
        listAdr3.BackColor = Color.White
    End Sub

    Private Sub listAdr4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles listAdr4.GotFocus
        listAdr4.BackColor = Color.Yellow
    End Sub

    Private Sub listAdr4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles listAdr4.LostFocus
        listAdr4.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Typed text is converted and used as the index, so typing "172" selects item 172. Text that
    ''' is not a number, or a number outside 0–255, shows the address error and puts focus back on
    ''' the box. The same logic repeats for the other three address boxes.
    ''' </summary>
    Private Sub listAdr1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles listAdr1.Validating
        Try
            listAdr1.SelectedIndex = CInt(listAdr1.Text)
        Catch ex As Exception
            MsgBox(My.Resources.ErrInvalidIAddress, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, System.Windows.Forms.Application.ProductName)
            listAdr1.Select()
        End Try
    End Sub

    Private Sub listAdr3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles listAdr3.Validating
        Try
            listAdr3.SelectedIndex = CInt(listAdr3.Text)
        Catch ex As Exception
            MsgBox(My.Resources.ErrInvalidIAddress, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, System.Windows.Forms.Application.ProductName)
            listAdr3.Select()
        End Try
    End Sub

    Private Sub listAdr2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles listAdr2.Validating
        Try
            listAdr2.SelectedIndex = CInt(listAdr2.Text)
        Catch ex As Exception
            MsgBox(My.Resources.ErrInvalidIAddress, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, System.Windows.Forms.Application.ProductName)
            listAdr2.Select()
        End Try
    End Sub

    Private Sub listAdr4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles listAdr4.Validating
        Try
            listAdr4.SelectedIndex = CInt(listAdr4.Text)
        Catch ex As Exception
            MsgBox(My.Resources.ErrInvalidIAddress, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, System.Windows.Forms.Application.ProductName)
            listAdr4.Select()
        End Try
    End Sub

End Class
