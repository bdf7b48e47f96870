Partial Class frmOptionsForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents pictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents textPassword As System.Windows.Forms.TextBox
    Friend WithEvents mainMenu As System.Windows.Forms.MainMenu
    Friend WithEvents label1 As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents listAdr4 As System.Windows.Forms.ComboBox

    Friend WithEvents listAdr3 As System.Windows.Forms.ComboBox
    Friend WithEvents listAdr2 As System.Windows.Forms.ComboBox
    Friend WithEvents listAdr1 As System.Windows.Forms.ComboBox
    Friend WithEvents label2 As System.Windows.Forms.Label
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblversion As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtBedrijfsnaam As System.Windows.Forms.TextBox

    Friend WithEvents txtPortNum As DolesoftControls.NumericTextBox

    Friend WithEvents txtMaxTable As DolesoftControls.NumericTextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptionsForm))
        Me.pictureBox1 = New System.Windows.Forms.PictureBox
        Me.textPassword = New System.Windows.Forms.TextBox
        Me.mainMenu = New System.Windows.Forms.MainMenu(Me.components)
        Me.label1 = New System.Windows.Forms.Label
        Me.label2 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblversion = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtBedrijfsnaam = New System.Windows.Forms.TextBox
        Me.txtPortNum = New DolesoftControls.NumericTextBox
        Me.txtMaxTable = New DolesoftControls.NumericTextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.listAdr4 = New System.Windows.Forms.ComboBox
        Me.listAdr3 = New System.Windows.Forms.ComboBox
        Me.listAdr2 = New System.Windows.Forms.ComboBox
        Me.listAdr1 = New System.Windows.Forms.ComboBox
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pictureBox1
        '
        resources.ApplyResources(Me.pictureBox1, "pictureBox1")
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.TabStop = False
        '
        'textPassword
        '
        resources.ApplyResources(Me.textPassword, "textPassword")
        Me.textPassword.Name = "textPassword"
        '
        'label1
        '
        resources.ApplyResources(Me.label1, "label1")
        Me.label1.Name = "label1"
        '
        'label2
        '
        resources.ApplyResources(Me.label2, "label2")
        Me.label2.Name = "label2"
        '
        'PictureBox2
        '
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'lblversion
        '
        resources.ApplyResources(Me.lblversion, "lblversion")
        Me.lblversion.Name = "lblversion"
        '
        'PictureBox3
        '
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'txtBedrijfsnaam
        '
        resources.ApplyResources(Me.txtBedrijfsnaam, "txtBedrijfsnaam")
        Me.txtBedrijfsnaam.Name = "txtBedrijfsnaam"
        '
        'txtPortNum
        '
        Me.txtPortNum.IntegerOnly = False
        resources.ApplyResources(Me.txtPortNum, "txtPortNum")
        Me.txtPortNum.Name = "txtPortNum"
        Me.txtPortNum.PositiveOnly = False
        '
        'txtMaxTable
        '
        Me.txtMaxTable.IntegerOnly = False
        resources.ApplyResources(Me.txtMaxTable, "txtMaxTable")
        Me.txtMaxTable.Name = "txtMaxTable"
        Me.txtMaxTable.PositiveOnly = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.Name = "btnOK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'listAdr4
        '
        resources.ApplyResources(Me.listAdr4, "listAdr4")
        Me.listAdr4.Name = "listAdr4"
        '
        'listAdr3
        '
        resources.ApplyResources(Me.listAdr3, "listAdr3")
        Me.listAdr3.Name = "listAdr3"
        '
        'listAdr2
        '
        resources.ApplyResources(Me.listAdr2, "listAdr2")
        Me.listAdr2.Name = "listAdr2"
        '
        'listAdr1
        '
        resources.ApplyResources(Me.listAdr1, "listAdr1")
        Me.listAdr1.FormatString = "N0"
        Me.listAdr1.Name = "listAdr1"
        '
        'frmOptionsForm
        '
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Controls.Add(Me.listAdr4)
        Me.Controls.Add(Me.listAdr3)
        Me.Controls.Add(Me.listAdr2)
        Me.Controls.Add(Me.listAdr1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtMaxTable)
        Me.Controls.Add(Me.txtPortNum)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtBedrijfsnaam)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.lblversion)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.pictureBox1)
        Me.Controls.Add(Me.textPassword)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu
        Me.MinimizeBox = False
        Me.Name = "frmOptionsForm"
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
