<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Mainform
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents picPartner As System.Windows.Forms.PictureBox
    Friend WithEvents lblTable As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents btnOptions As System.Windows.Forms.Button
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents Treemenu As Desktopclient.MyMenuTreeView
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents Orders As Desktopclient.table
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents colTafelnummer As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents colKlant As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents colWaiter As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents colType As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents colItem As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents colQty As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents colUnitprice As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents colDatum As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents colNotitie As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents colGereed As Desktopclient.NoNullBoolColumn

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.picPartner = New System.Windows.Forms.PictureBox
        Me.lblTable = New System.Windows.Forms.Label
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.btnOptions = New System.Windows.Forms.Button
        Me.btnSend = New System.Windows.Forms.Button
        Me.Treemenu = New Desktopclient.MyMenuTreeView
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.Orders = New Desktopclient.table
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.colTafelnummer = New System.Windows.Forms.DataGridTextBoxColumn
        Me.colKlant = New System.Windows.Forms.DataGridTextBoxColumn
        Me.colWaiter = New System.Windows.Forms.DataGridTextBoxColumn
        Me.colType = New System.Windows.Forms.DataGridTextBoxColumn
        Me.colItem = New System.Windows.Forms.DataGridTextBoxColumn
        Me.colQty = New System.Windows.Forms.DataGridTextBoxColumn
        Me.colUnitprice = New System.Windows.Forms.DataGridTextBoxColumn
        Me.colDatum = New System.Windows.Forms.DataGridTextBoxColumn
        Me.colNotitie = New System.Windows.Forms.DataGridTextBoxColumn
        Me.colGereed = New Desktopclient.NoNullBoolColumn
        CType(Me.picPartner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Orders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picPartner
        '
        Me.picPartner.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPartner.Location = New System.Drawing.Point(12, 12)
        Me.picPartner.Name = "picPartner"
        Me.picPartner.Size = New System.Drawing.Size(120, 90)
        Me.picPartner.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPartner.TabStop = False
        '
        'lblTable
        '
        Me.lblTable.Location = New System.Drawing.Point(150, 12)
        Me.lblTable.Name = "lblTable"
        Me.lblTable.Size = New System.Drawing.Size(200, 20)
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(150, 40)
        Me.TrackBar1.Minimum = 1
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(500, 45)
        Me.TrackBar1.TabIndex = 0
        Me.TrackBar1.Value = 1
        '
        'btnOptions
        '
        Me.btnOptions.Location = New System.Drawing.Point(836, 12)
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.Size = New System.Drawing.Size(112, 32)
        Me.btnOptions.TabIndex = 3
        Me.btnOptions.Text = "Options"
        '
        'btnSend
        '
        Me.btnSend.Location = New System.Drawing.Point(836, 56)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(112, 32)
        Me.btnSend.TabIndex = 2
        Me.btnSend.Text = "Send"
        '
        'Treemenu
        '
        Me.Treemenu.LabelEdit = True
        Me.Treemenu.Location = New System.Drawing.Point(12, 112)
        Me.Treemenu.Name = "Treemenu"
        Me.Treemenu.Size = New System.Drawing.Size(260, 476)
        Me.Treemenu.TabIndex = 1
        '
        'DataGrid1
        '
        Me.DataGrid1.DataMember = "Orderregel"
        Me.DataGrid1.DataSource = Me.Orders
        Me.DataGrid1.Location = New System.Drawing.Point(284, 112)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.Size = New System.Drawing.Size(664, 476)
        Me.DataGrid1.TabIndex = 4
        Me.DataGrid1.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.DataGridTableStyle1})
        '
        'Orders
        '
        Me.Orders.DataSetName = "table"
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.DataGrid = Me.DataGrid1
        Me.DataGridTableStyle1.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.colTafelnummer, Me.colKlant, Me.colWaiter, Me.colType, Me.colItem, Me.colQty, Me.colUnitprice, Me.colDatum, Me.colNotitie, Me.colGereed})
        Me.DataGridTableStyle1.MappingName = "Orderregel"
        '
        'colTafelnummer
        '
        Me.colTafelnummer.HeaderText = "Table"
        Me.colTafelnummer.MappingName = "tafelnummer"
        Me.colTafelnummer.Width = 40
        '
        'colKlant
        '
        Me.colKlant.HeaderText = "Customer"
        Me.colKlant.MappingName = "klant"
        Me.colKlant.Width = 55
        '
        'colWaiter
        '
        Me.colWaiter.HeaderText = "Waiter"
        Me.colWaiter.MappingName = "waiter"
        Me.colWaiter.Width = 65
        '
        'colType
        '
        Me.colType.HeaderText = "Category"
        Me.colType.MappingName = "type"
        Me.colType.Width = 65
        '
        'colItem
        '
        Me.colItem.HeaderText = "Item"
        Me.colItem.MappingName = "item"
        Me.colItem.Width = 95
        '
        'colQty
        '
        Me.colQty.HeaderText = "Qty"
        Me.colQty.MappingName = "qty"
        Me.colQty.Width = 35
        '
        'colUnitprice
        '
        Me.colUnitprice.HeaderText = "Price"
        Me.colUnitprice.MappingName = "unitprice"
        Me.colUnitprice.Width = 40
        '
        'colDatum
        '
        Me.colDatum.HeaderText = "Date"
        Me.colDatum.MappingName = "datum"
        Me.colDatum.Width = 105
        '
        'colNotitie
        '
        Me.colNotitie.HeaderText = "Note"
        Me.colNotitie.MappingName = "notitie"
        Me.colNotitie.Width = 85
        '
        'colGereed
        '
        Me.colGereed.HeaderText = "Ready"
        Me.colGereed.MappingName = "gereed"
        Me.colGereed.NullValue = System.Convert.DBNull
        Me.colGereed.Width = 40
        '
        'Mainform
        '
        Me.ClientSize = New System.Drawing.Size(960, 600)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.Treemenu)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.btnOptions)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.lblTable)
        Me.Controls.Add(Me.picPartner)
        Me.Name = "Mainform"
        CType(Me.picPartner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Orders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
