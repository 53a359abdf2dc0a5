<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InventoryLocationsForm
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InventoryLocationsForm))
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabInventory = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblLpn = New System.Windows.Forms.Label()
        Me.LblSku = New System.Windows.Forms.Label()
        Me.TxtSku = New System.Windows.Forms.TextBox()
        Me.LblSku2 = New System.Windows.Forms.Label()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.LblEan13 = New System.Windows.Forms.Label()
        Me.TxtSku2 = New System.Windows.Forms.TextBox()
        Me.TxtDescription = New System.Windows.Forms.TextBox()
        Me.TxtClassification = New System.Windows.Forms.TextBox()
        Me.LblClassification = New System.Windows.Forms.Label()
        Me.TxtEan13 = New System.Windows.Forms.TextBox()
        Me.LblLocation = New System.Windows.Forms.Label()
        Me.TxtLpn = New System.Windows.Forms.TextBox()
        Me.TxtLocation = New System.Windows.Forms.TextBox()
        Me.TabRackPositions = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblItem = New System.Windows.Forms.Label()
        Me.LblOwner = New System.Windows.Forms.Label()
        Me.LblOwnerValue = New System.Windows.Forms.Label()
        Me.LblItemValue = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.BtnOwnersSupr = New System.Windows.Forms.Button()
        Me.BtnOwners = New System.Windows.Forms.Button()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.BtnItemsSupr = New System.Windows.Forms.Button()
        Me.BtnItems = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtDepth = New System.Windows.Forms.TextBox()
        Me.TxtHeigth = New System.Windows.Forms.TextBox()
        Me.CmbPairOdd = New System.Windows.Forms.ComboBox()
        Me.TxtColumn = New System.Windows.Forms.TextBox()
        Me.LblColumn = New System.Windows.Forms.Label()
        Me.CmbSection = New System.Windows.Forms.ComboBox()
        Me.LblSection = New System.Windows.Forms.Label()
        Me.CmbLane = New System.Windows.Forms.ComboBox()
        Me.LblLane = New System.Windows.Forms.Label()
        Me.LblCode = New System.Windows.Forms.Label()
        Me.LblState = New System.Windows.Forms.Label()
        Me.CmbState = New System.Windows.Forms.ComboBox()
        Me.TxtRackPositionCode = New System.Windows.Forms.TextBox()
        Me.LblPairOdd = New System.Windows.Forms.Label()
        Me.LblHeight = New System.Windows.Forms.Label()
        Me.LblDepth = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.PanelHeader.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabInventory.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabRackPositions.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PnlFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.Transparent
        Me.PanelHeader.Controls.Add(Me.TabControl1)
        Me.PanelHeader.Controls.Add(Me.Panel1)
        Me.PanelHeader.Controls.Add(Me.Panel2)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.PanelHeader.Size = New System.Drawing.Size(878, 235)
        Me.PanelHeader.TabIndex = 20
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabInventory)
        Me.TabControl1.Controls.Add(Me.TabRackPositions)
        Me.TabControl1.Location = New System.Drawing.Point(8, 40)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(867, 155)
        Me.TabControl1.TabIndex = 22
        '
        'TabInventory
        '
        Me.TabInventory.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabInventory.Controls.Add(Me.TableLayoutPanel1)
        Me.TabInventory.Location = New System.Drawing.Point(4, 22)
        Me.TabInventory.Name = "TabInventory"
        Me.TabInventory.Padding = New System.Windows.Forms.Padding(3)
        Me.TabInventory.Size = New System.Drawing.Size(859, 129)
        Me.TabInventory.TabIndex = 0
        Me.TabInventory.Text = "TabInventory"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 118.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 118.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 308.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblLpn, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblSku, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtSku, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblSku2, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDescription, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblEan13, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtSku2, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDescription, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtClassification, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblClassification, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtEan13, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblLocation, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtLpn, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtLocation, 3, 3)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 6)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(472, 112)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'LblLpn
        '
        Me.LblLpn.AutoSize = True
        Me.LblLpn.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblLpn.Location = New System.Drawing.Point(74, 84)
        Me.LblLpn.Name = "LblLpn"
        Me.LblLpn.Size = New System.Drawing.Size(28, 28)
        Me.LblLpn.TabIndex = 19
        Me.LblLpn.Text = "LPN"
        Me.LblLpn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSku
        '
        Me.LblSku.AutoSize = True
        Me.LblSku.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblSku.Location = New System.Drawing.Point(73, 0)
        Me.LblSku.Name = "LblSku"
        Me.LblSku.Size = New System.Drawing.Size(29, 28)
        Me.LblSku.TabIndex = 6
        Me.LblSku.Text = "SKU"
        Me.LblSku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtSku
        '
        Me.TxtSku.Location = New System.Drawing.Point(108, 3)
        Me.TxtSku.Name = "TxtSku"
        Me.TxtSku.Size = New System.Drawing.Size(110, 20)
        Me.TxtSku.TabIndex = 1
        '
        'LblSku2
        '
        Me.LblSku2.AutoSize = True
        Me.LblSku2.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblSku2.Location = New System.Drawing.Point(305, 0)
        Me.LblSku2.Name = "LblSku2"
        Me.LblSku2.Size = New System.Drawing.Size(35, 28)
        Me.LblSku2.TabIndex = 5
        Me.LblSku2.Text = "SKU2"
        Me.LblSku2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDescription
        '
        Me.LblDescription.AutoSize = True
        Me.LblDescription.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDescription.Location = New System.Drawing.Point(22, 28)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(80, 28)
        Me.LblDescription.TabIndex = 2
        Me.LblDescription.Text = "DESCRIPTION"
        Me.LblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblEan13
        '
        Me.LblEan13.AutoSize = True
        Me.LblEan13.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblEan13.Location = New System.Drawing.Point(61, 56)
        Me.LblEan13.Name = "LblEan13"
        Me.LblEan13.Size = New System.Drawing.Size(41, 28)
        Me.LblEan13.TabIndex = 10
        Me.LblEan13.Text = "EAN13"
        Me.LblEan13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtSku2
        '
        Me.TxtSku2.Location = New System.Drawing.Point(346, 3)
        Me.TxtSku2.Name = "TxtSku2"
        Me.TxtSku2.Size = New System.Drawing.Size(110, 20)
        Me.TxtSku2.TabIndex = 2
        '
        'TxtDescription
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtDescription, 3)
        Me.TxtDescription.Location = New System.Drawing.Point(108, 31)
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.Size = New System.Drawing.Size(348, 20)
        Me.TxtDescription.TabIndex = 3
        '
        'TxtClassification
        '
        Me.TxtClassification.Location = New System.Drawing.Point(346, 59)
        Me.TxtClassification.MaxLength = 1
        Me.TxtClassification.Name = "TxtClassification"
        Me.TxtClassification.Size = New System.Drawing.Size(42, 20)
        Me.TxtClassification.TabIndex = 5
        '
        'LblClassification
        '
        Me.LblClassification.AutoSize = True
        Me.LblClassification.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblClassification.Location = New System.Drawing.Point(247, 56)
        Me.LblClassification.Name = "LblClassification"
        Me.LblClassification.Size = New System.Drawing.Size(93, 28)
        Me.LblClassification.TabIndex = 3
        Me.LblClassification.Text = "CLASSIFICATION"
        Me.LblClassification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtEan13
        '
        Me.TxtEan13.Location = New System.Drawing.Point(108, 59)
        Me.TxtEan13.Name = "TxtEan13"
        Me.TxtEan13.Size = New System.Drawing.Size(110, 20)
        Me.TxtEan13.TabIndex = 4
        '
        'LblLocation
        '
        Me.LblLocation.AutoSize = True
        Me.LblLocation.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblLocation.Location = New System.Drawing.Point(279, 84)
        Me.LblLocation.Name = "LblLocation"
        Me.LblLocation.Size = New System.Drawing.Size(61, 28)
        Me.LblLocation.TabIndex = 18
        Me.LblLocation.Text = "LOCATION"
        Me.LblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtLpn
        '
        Me.TxtLpn.Location = New System.Drawing.Point(108, 87)
        Me.TxtLpn.Name = "TxtLpn"
        Me.TxtLpn.Size = New System.Drawing.Size(110, 20)
        Me.TxtLpn.TabIndex = 6
        '
        'TxtLocation
        '
        Me.TxtLocation.Location = New System.Drawing.Point(346, 87)
        Me.TxtLocation.Name = "TxtLocation"
        Me.TxtLocation.Size = New System.Drawing.Size(110, 20)
        Me.TxtLocation.TabIndex = 7
        '
        'TabRackPositions
        '
        Me.TabRackPositions.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabRackPositions.Controls.Add(Me.TableLayoutPanel3)
        Me.TabRackPositions.Controls.Add(Me.TableLayoutPanel2)
        Me.TabRackPositions.Location = New System.Drawing.Point(4, 22)
        Me.TabRackPositions.Name = "TabRackPositions"
        Me.TabRackPositions.Padding = New System.Windows.Forms.Padding(3)
        Me.TabRackPositions.Size = New System.Drawing.Size(859, 129)
        Me.TabRackPositions.TabIndex = 1
        Me.TabRackPositions.Text = "TabRackPositions"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 84.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 278.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 487.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.LblItem, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblOwner, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LblOwnerValue, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LblItemValue, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel9, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel10, 2, 1)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(430, 12)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(402, 88)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'LblItem
        '
        Me.LblItem.AutoSize = True
        Me.LblItem.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblItem.Location = New System.Drawing.Point(48, 28)
        Me.LblItem.Name = "LblItem"
        Me.LblItem.Size = New System.Drawing.Size(33, 28)
        Me.LblItem.TabIndex = 24
        Me.LblItem.Text = "ITEM"
        Me.LblItem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOwner
        '
        Me.LblOwner.AutoSize = True
        Me.LblOwner.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOwner.Location = New System.Drawing.Point(32, 0)
        Me.LblOwner.Name = "LblOwner"
        Me.LblOwner.Size = New System.Drawing.Size(49, 28)
        Me.LblOwner.TabIndex = 23
        Me.LblOwner.Text = "OWNER"
        Me.LblOwner.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOwnerValue
        '
        Me.LblOwnerValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOwnerValue.AutoSize = False
        Me.LblOwnerValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblOwnerValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblOwnerValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOwnerValue.Location = New System.Drawing.Point(88, 4)
        Me.LblOwnerValue.Margin = New System.Windows.Forms.Padding(4)
        Me.LblOwnerValue.Name = "LblOwnerValue"
        Me.LblOwnerValue.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LblOwnerValue.Size = New System.Drawing.Size(270, 20)
        Me.LblOwnerValue.TabIndex = 32
        Me.LblOwnerValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblItemValue
        '
        Me.LblItemValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblItemValue.AutoSize = False
        Me.LblItemValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblItemValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblItemValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblItemValue.Location = New System.Drawing.Point(88, 32)
        Me.LblItemValue.Margin = New System.Windows.Forms.Padding(4)
        Me.LblItemValue.Name = "LblItemValue"
        Me.LblItemValue.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.LblItemValue.Size = New System.Drawing.Size(270, 20)
        Me.LblItemValue.TabIndex = 34
        Me.LblItemValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.BtnOwnersSupr)
        Me.Panel9.Controls.Add(Me.BtnOwners)
        Me.Panel9.Location = New System.Drawing.Point(364, 2)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(72, 24)
        Me.Panel9.TabIndex = 35
        '
        'BtnOwnersSupr
        '
        Me.BtnOwnersSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOwnersSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOwnersSupr.Location = New System.Drawing.Point(36, 2)
        Me.BtnOwnersSupr.Name = "BtnOwnersSupr"
        Me.BtnOwnersSupr.Size = New System.Drawing.Size(30, 22)
        Me.BtnOwnersSupr.TabIndex = 18
        Me.BtnOwnersSupr.Text = "-"
        Me.BtnOwnersSupr.UseVisualStyleBackColor = True
        Me.BtnOwnersSupr.Visible = False
        '
        'BtnOwners
        '
        Me.BtnOwners.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOwners.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOwners.Location = New System.Drawing.Point(3, 2)
        Me.BtnOwners.Name = "BtnOwners"
        Me.BtnOwners.Size = New System.Drawing.Size(30, 22)
        Me.BtnOwners.TabIndex = 17
        Me.BtnOwners.Text = "+"
        Me.BtnOwners.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.BtnItemsSupr)
        Me.Panel10.Controls.Add(Me.BtnItems)
        Me.Panel10.Location = New System.Drawing.Point(364, 30)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(72, 24)
        Me.Panel10.TabIndex = 36
        '
        'BtnItemsSupr
        '
        Me.BtnItemsSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnItemsSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnItemsSupr.Location = New System.Drawing.Point(36, 2)
        Me.BtnItemsSupr.Name = "BtnItemsSupr"
        Me.BtnItemsSupr.Size = New System.Drawing.Size(30, 22)
        Me.BtnItemsSupr.TabIndex = 18
        Me.BtnItemsSupr.Text = "-"
        Me.BtnItemsSupr.UseVisualStyleBackColor = True
        Me.BtnItemsSupr.Visible = False
        '
        'BtnItems
        '
        Me.BtnItems.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnItems.Location = New System.Drawing.Point(3, 2)
        Me.BtnItems.Name = "BtnItems"
        Me.BtnItems.Size = New System.Drawing.Size(30, 22)
        Me.BtnItems.TabIndex = 17
        Me.BtnItems.Text = "+"
        Me.BtnItems.UseVisualStyleBackColor = True
        Me.BtnItems.Visible = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 87.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 187.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 109.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TxtDepth, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtHeigth, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.CmbPairOdd, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtColumn, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblColumn, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CmbSection, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblSection, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.CmbLane, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LblLane, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LblCode, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.LblState, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.CmbState, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtRackPositionCode, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.LblPairOdd, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.LblHeight, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.LblDepth, 2, 3)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(6, 12)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(418, 108)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'TxtDepth
        '
        Me.TxtDepth.Location = New System.Drawing.Point(363, 81)
        Me.TxtDepth.Name = "TxtDepth"
        Me.TxtDepth.Size = New System.Drawing.Size(50, 20)
        Me.TxtDepth.TabIndex = 8
        '
        'TxtHeigth
        '
        Me.TxtHeigth.Location = New System.Drawing.Point(363, 55)
        Me.TxtHeigth.Name = "TxtHeigth"
        Me.TxtHeigth.Size = New System.Drawing.Size(50, 20)
        Me.TxtHeigth.TabIndex = 7
        '
        'CmbPairOdd
        '
        Me.CmbPairOdd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPairOdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbPairOdd.FormattingEnabled = True
        Me.CmbPairOdd.Location = New System.Drawing.Point(363, 29)
        Me.CmbPairOdd.Name = "CmbPairOdd"
        Me.CmbPairOdd.Size = New System.Drawing.Size(50, 21)
        Me.CmbPairOdd.TabIndex = 6
        '
        'TxtColumn
        '
        Me.TxtColumn.Location = New System.Drawing.Point(363, 3)
        Me.TxtColumn.Name = "TxtColumn"
        Me.TxtColumn.Size = New System.Drawing.Size(47, 20)
        Me.TxtColumn.TabIndex = 5
        '
        'LblColumn
        '
        Me.LblColumn.AutoSize = True
        Me.LblColumn.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblColumn.Location = New System.Drawing.Point(304, 0)
        Me.LblColumn.Name = "LblColumn"
        Me.LblColumn.Size = New System.Drawing.Size(53, 26)
        Me.LblColumn.TabIndex = 49
        Me.LblColumn.Text = "COLUMN"
        Me.LblColumn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbSection
        '
        Me.CmbSection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSection.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbSection.FormattingEnabled = True
        Me.CmbSection.Location = New System.Drawing.Point(90, 3)
        Me.CmbSection.Name = "CmbSection"
        Me.CmbSection.Size = New System.Drawing.Size(181, 21)
        Me.CmbSection.TabIndex = 1
        '
        'LblSection
        '
        Me.LblSection.AutoSize = True
        Me.LblSection.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblSection.Location = New System.Drawing.Point(30, 0)
        Me.LblSection.Name = "LblSection"
        Me.LblSection.Size = New System.Drawing.Size(54, 26)
        Me.LblSection.TabIndex = 0
        Me.LblSection.Text = "SECTION"
        Me.LblSection.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbLane
        '
        Me.CmbLane.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLane.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbLane.FormattingEnabled = True
        Me.CmbLane.Location = New System.Drawing.Point(90, 29)
        Me.CmbLane.Name = "CmbLane"
        Me.CmbLane.Size = New System.Drawing.Size(181, 21)
        Me.CmbLane.TabIndex = 2
        '
        'LblLane
        '
        Me.LblLane.AutoSize = True
        Me.LblLane.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblLane.Location = New System.Drawing.Point(49, 26)
        Me.LblLane.Name = "LblLane"
        Me.LblLane.Size = New System.Drawing.Size(35, 26)
        Me.LblLane.TabIndex = 6
        Me.LblLane.Text = "LANE"
        Me.LblLane.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCode
        '
        Me.LblCode.AutoSize = True
        Me.LblCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCode.Location = New System.Drawing.Point(4, 78)
        Me.LblCode.Name = "LblCode"
        Me.LblCode.Size = New System.Drawing.Size(80, 30)
        Me.LblCode.TabIndex = 46
        Me.LblCode.Text = "DESCRIPTION"
        Me.LblCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblState
        '
        Me.LblState.AutoSize = True
        Me.LblState.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblState.Location = New System.Drawing.Point(42, 52)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(42, 26)
        Me.LblState.TabIndex = 45
        Me.LblState.Text = "STATE"
        Me.LblState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbState
        '
        Me.CmbState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbState.DropDownWidth = 240
        Me.CmbState.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbState.FormattingEnabled = True
        Me.CmbState.Location = New System.Drawing.Point(90, 55)
        Me.CmbState.Name = "CmbState"
        Me.CmbState.Size = New System.Drawing.Size(181, 21)
        Me.CmbState.TabIndex = 3
        '
        'TxtRackPositionCode
        '
        Me.TxtRackPositionCode.Location = New System.Drawing.Point(90, 81)
        Me.TxtRackPositionCode.Name = "TxtRackPositionCode"
        Me.TxtRackPositionCode.Size = New System.Drawing.Size(181, 20)
        Me.TxtRackPositionCode.TabIndex = 4
        '
        'LblPairOdd
        '
        Me.LblPairOdd.AutoSize = True
        Me.LblPairOdd.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPairOdd.Location = New System.Drawing.Point(296, 26)
        Me.LblPairOdd.Name = "LblPairOdd"
        Me.LblPairOdd.Size = New System.Drawing.Size(61, 26)
        Me.LblPairOdd.TabIndex = 50
        Me.LblPairOdd.Text = "PAIR/ODD"
        Me.LblPairOdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblHeight
        '
        Me.LblHeight.AutoSize = True
        Me.LblHeight.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblHeight.Location = New System.Drawing.Point(309, 52)
        Me.LblHeight.Name = "LblHeight"
        Me.LblHeight.Size = New System.Drawing.Size(48, 26)
        Me.LblHeight.TabIndex = 51
        Me.LblHeight.Text = "HEIGHT"
        Me.LblHeight.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDepth
        '
        Me.LblDepth.AutoSize = True
        Me.LblDepth.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDepth.Location = New System.Drawing.Point(313, 78)
        Me.LblDepth.Name = "LblDepth"
        Me.LblDepth.Size = New System.Drawing.Size(44, 30)
        Me.LblDepth.TabIndex = 52
        Me.LblDepth.Text = "DEPTH"
        Me.LblDepth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSearch)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 205)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.Panel1.Size = New System.Drawing.Size(870, 30)
        Me.Panel1.TabIndex = 3
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearch.Image = My.Resources.Resources.BtnSearch_Image
        Me.BtnSearch.Location = New System.Drawing.Point(780, 0)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(82, 30)
        Me.BtnSearch.TabIndex = 8
        Me.BtnSearch.Text = "SEARCH"
        Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(870, 32)
        Me.Panel2.TabIndex = 5
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(7, 10)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(43, 20)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Title"
        '
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.LblPathMenu)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 477)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(878, 24)
        Me.PnlFooter.TabIndex = 21
        '
        'LblPathMenu
        '
        Me.LblPathMenu.AutoSize = True
        Me.LblPathMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPathMenu.Location = New System.Drawing.Point(13, 6)
        Me.LblPathMenu.Name = "LblPathMenu"
        Me.LblPathMenu.Size = New System.Drawing.Size(64, 13)
        Me.LblPathMenu.TabIndex = 0
        Me.LblPathMenu.Text = "PathMenu"
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 235)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(878, 242)
        Me.ReportViewer1.TabIndex = 22
        '
        'InventoryLocationsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(878, 501)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.PnlFooter)
        Me.Controls.Add(Me.PanelHeader)
        Me.Name = "InventoryLocationsForm"
        Me.Text = "InventoryLocationsForm"
        Me.PanelHeader.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabInventory.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TabRackPositions.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PnlFooter.ResumeLayout(False)
        Me.PnlFooter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelHeader As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents BtnSearch As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents LblTitle As Label
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents LblSku As Label
    Friend WithEvents TxtSku As TextBox
    Friend WithEvents LblSku2 As Label
    Friend WithEvents LblDescription As Label
    Friend WithEvents LblEan13 As Label
    Friend WithEvents TxtSku2 As TextBox
    Friend WithEvents TxtDescription As TextBox
    Friend WithEvents TxtClassification As TextBox
    Friend WithEvents LblClassification As Label
    Friend WithEvents TxtEan13 As TextBox
    Friend WithEvents PnlFooter As Panel
    Friend WithEvents LblPathMenu As Label
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents LblLpn As Label
    Friend WithEvents TxtLocation As TextBox
    Friend WithEvents LblLocation As Label
    Friend WithEvents TxtLpn As TextBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabInventory As TabPage
    Friend WithEvents TabRackPositions As TabPage
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TxtDepth As TextBox
    Friend WithEvents TxtHeigth As TextBox
    Friend WithEvents CmbPairOdd As ComboBox
    Friend WithEvents TxtColumn As TextBox
    Friend WithEvents LblColumn As Label
    Friend WithEvents CmbSection As ComboBox
    Friend WithEvents LblSection As Label
    Friend WithEvents CmbLane As ComboBox
    Friend WithEvents LblLane As Label
    Friend WithEvents LblCode As Label
    Friend WithEvents LblState As Label
    Friend WithEvents CmbState As ComboBox
    Friend WithEvents TxtRackPositionCode As TextBox
    Friend WithEvents LblPairOdd As Label
    Friend WithEvents LblHeight As Label
    Friend WithEvents LblDepth As Label
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents LblItem As Label
    Friend WithEvents LblOwner As Label
    Friend WithEvents LblOwnerValue As Label
    Friend WithEvents LblItemValue As Label
    Friend WithEvents Panel9 As Panel
    Friend WithEvents BtnOwnersSupr As Button
    Friend WithEvents BtnOwners As Button
    Friend WithEvents Panel10 As Panel
    Friend WithEvents BtnItemsSupr As Button
    Friend WithEvents BtnItems As Button
End Class
