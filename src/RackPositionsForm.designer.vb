<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RackPositionsForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RackPositionsForm))
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.GrpRackPositionState = New System.Windows.Forms.GroupBox()
        Me.ChkBLState = New System.Windows.Forms.CheckBox()
        Me.ChkREState = New System.Windows.Forms.CheckBox()
        Me.ChkRIState = New System.Windows.Forms.CheckBox()
        Me.ChkDOState = New System.Windows.Forms.CheckBox()
        Me.ChkDLState = New System.Windows.Forms.CheckBox()
        Me.ChkAllStates = New System.Windows.Forms.CheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabRackPositions = New System.Windows.Forms.TabPage()
        Me.GrpRackPosition = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtDepth = New System.Windows.Forms.TextBox()
        Me.TxtHeigth = New System.Windows.Forms.TextBox()
        Me.CmbPairOdd = New System.Windows.Forms.ComboBox()
        Me.TxtColumn = New System.Windows.Forms.TextBox()
        Me.LblColumn = New System.Windows.Forms.Label()
        Me.CmbSection = New System.Windows.Forms.ComboBox()
        Me.LblSection = New System.Windows.Forms.Label()
        Me.CmbLane = New System.Windows.Forms.ComboBox()
        Me.LblLane = New System.Windows.Forms.Label()
        Me.LblPairOdd = New System.Windows.Forms.Label()
        Me.LblHeight = New System.Windows.Forms.Label()
        Me.LblDepth = New System.Windows.Forms.Label()
        Me.TxtDescription = New System.Windows.Forms.TextBox()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.GrpContents = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtSku = New System.Windows.Forms.TextBox()
        Me.TxtLpnCode = New System.Windows.Forms.TextBox()
        Me.LblLpnCode = New System.Windows.Forms.Label()
        Me.LblSku = New System.Windows.Forms.Label()
        Me.TabCharacteristics = New System.Windows.Forms.TabPage()
        Me.GrpCharacteristics = New System.Windows.Forms.GroupBox()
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PanelTools = New System.Windows.Forms.Panel()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.PanelHeader.SuspendLayout()
        Me.GrpRackPositionState.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabRackPositions.SuspendLayout()
        Me.GrpRackPosition.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GrpContents.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TabCharacteristics.SuspendLayout()
        Me.GrpCharacteristics.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelTools.SuspendLayout()
        Me.PnlFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.Transparent
        Me.PanelHeader.Controls.Add(Me.GrpRackPositionState)
        Me.PanelHeader.Controls.Add(Me.TabControl1)
        Me.PanelHeader.Controls.Add(Me.Panel2)
        Me.PanelHeader.Controls.Add(Me.PanelTools)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.PanelHeader.Size = New System.Drawing.Size(1051, 304)
        Me.PanelHeader.TabIndex = 15
        '
        'GrpRackPositionState
        '
        Me.GrpRackPositionState.Controls.Add(Me.ChkBLState)
        Me.GrpRackPositionState.Controls.Add(Me.ChkREState)
        Me.GrpRackPositionState.Controls.Add(Me.ChkRIState)
        Me.GrpRackPositionState.Controls.Add(Me.ChkDOState)
        Me.GrpRackPositionState.Controls.Add(Me.ChkDLState)
        Me.GrpRackPositionState.Controls.Add(Me.ChkAllStates)
        Me.GrpRackPositionState.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpRackPositionState.Location = New System.Drawing.Point(4, 206)
        Me.GrpRackPositionState.Name = "GrpRackPositionState"
        Me.GrpRackPositionState.Size = New System.Drawing.Size(1043, 66)
        Me.GrpRackPositionState.TabIndex = 21
        Me.GrpRackPositionState.TabStop = False
        Me.GrpRackPositionState.Text = "RackPositon States"
        '
        'ChkBLState
        '
        Me.ChkBLState.AutoSize = True
        Me.ChkBLState.Location = New System.Drawing.Point(570, 19)
        Me.ChkBLState.Name = "ChkBLState"
        Me.ChkBLState.Size = New System.Drawing.Size(76, 17)
        Me.ChkBLState.TabIndex = 6
        Me.ChkBLState.Text = "BLOCKED"
        Me.ChkBLState.UseVisualStyleBackColor = True
        '
        'ChkREState
        '
        Me.ChkREState.AutoSize = True
        Me.ChkREState.Location = New System.Drawing.Point(365, 45)
        Me.ChkREState.Name = "ChkREState"
        Me.ChkREState.Size = New System.Drawing.Size(88, 17)
        Me.ChkREState.TabIndex = 5
        Me.ChkREState.Text = "RECPETION"
        Me.ChkREState.UseVisualStyleBackColor = True
        '
        'ChkRIState
        '
        Me.ChkRIState.AutoSize = True
        Me.ChkRIState.Location = New System.Drawing.Point(365, 19)
        Me.ChkRIState.Name = "ChkRIState"
        Me.ChkRIState.Size = New System.Drawing.Size(89, 17)
        Me.ChkRIState.TabIndex = 4
        Me.ChkRIState.Text = "INVENTORY"
        Me.ChkRIState.UseVisualStyleBackColor = True
        '
        'ChkDOState
        '
        Me.ChkDOState.AutoSize = True
        Me.ChkDOState.Location = New System.Drawing.Point(155, 42)
        Me.ChkDOState.Name = "ChkDOState"
        Me.ChkDOState.Size = New System.Drawing.Size(167, 17)
        Me.ChkDOState.TabIndex = 3
        Me.ChkDOState.Text = "AVIALABLE AND OCCUPIED"
        Me.ChkDOState.UseVisualStyleBackColor = True
        '
        'ChkDLState
        '
        Me.ChkDLState.AutoSize = True
        Me.ChkDLState.Checked = True
        Me.ChkDLState.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkDLState.Location = New System.Drawing.Point(155, 19)
        Me.ChkDLState.Name = "ChkDLState"
        Me.ChkDLState.Size = New System.Drawing.Size(83, 17)
        Me.ChkDLState.TabIndex = 2
        Me.ChkDLState.Text = "AVIALABLE"
        Me.ChkDLState.UseVisualStyleBackColor = True
        '
        'ChkAllStates
        '
        Me.ChkAllStates.AutoSize = True
        Me.ChkAllStates.Location = New System.Drawing.Point(24, 19)
        Me.ChkAllStates.Name = "ChkAllStates"
        Me.ChkAllStates.Size = New System.Drawing.Size(45, 17)
        Me.ChkAllStates.TabIndex = 1
        Me.ChkAllStates.Text = "ALL"
        Me.ChkAllStates.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabRackPositions)
        Me.TabControl1.Controls.Add(Me.TabCharacteristics)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.Location = New System.Drawing.Point(4, 36)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1043, 170)
        Me.TabControl1.TabIndex = 23
        '
        'TabRackPositions
        '
        Me.TabRackPositions.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabRackPositions.Controls.Add(Me.GrpRackPosition)
        Me.TabRackPositions.Controls.Add(Me.GrpContents)
        Me.TabRackPositions.Location = New System.Drawing.Point(4, 22)
        Me.TabRackPositions.Name = "TabRackPositions"
        Me.TabRackPositions.Padding = New System.Windows.Forms.Padding(3)
        Me.TabRackPositions.Size = New System.Drawing.Size(1035, 144)
        Me.TabRackPositions.TabIndex = 0
        Me.TabRackPositions.Text = "RackPositions"
        '
        'GrpRackPosition
        '
        Me.GrpRackPosition.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpRackPosition.Location = New System.Drawing.Point(6, 6)
        Me.GrpRackPosition.Name = "GrpRackPosition"
        Me.GrpRackPosition.Size = New System.Drawing.Size(463, 135)
        Me.GrpRackPosition.TabIndex = 20
        Me.GrpRackPosition.TabStop = False
        Me.GrpRackPosition.Text = "Rack Positions"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 187.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 76.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDepth, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtHeigth, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbPairOdd, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtColumn, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblColumn, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbSection, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblSection, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbLane, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblLane, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPairOdd, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblHeight, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDepth, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtDescription, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDescription, 0, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 20)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(446, 108)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TxtDepth
        '
        Me.TxtDepth.Location = New System.Drawing.Point(386, 81)
        Me.TxtDepth.Name = "TxtDepth"
        Me.TxtDepth.Size = New System.Drawing.Size(50, 20)
        Me.TxtDepth.TabIndex = 8
        '
        'TxtHeigth
        '
        Me.TxtHeigth.Location = New System.Drawing.Point(386, 55)
        Me.TxtHeigth.Name = "TxtHeigth"
        Me.TxtHeigth.Size = New System.Drawing.Size(50, 20)
        Me.TxtHeigth.TabIndex = 7
        '
        'CmbPairOdd
        '
        Me.CmbPairOdd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPairOdd.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbPairOdd.FormattingEnabled = True
        Me.CmbPairOdd.Location = New System.Drawing.Point(386, 29)
        Me.CmbPairOdd.Name = "CmbPairOdd"
        Me.CmbPairOdd.Size = New System.Drawing.Size(50, 21)
        Me.CmbPairOdd.TabIndex = 6
        '
        'TxtColumn
        '
        Me.TxtColumn.Location = New System.Drawing.Point(386, 3)
        Me.TxtColumn.Name = "TxtColumn"
        Me.TxtColumn.Size = New System.Drawing.Size(47, 20)
        Me.TxtColumn.TabIndex = 5
        '
        'LblColumn
        '
        Me.LblColumn.AutoSize = True
        Me.LblColumn.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblColumn.Location = New System.Drawing.Point(327, 0)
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
        Me.CmbSection.Location = New System.Drawing.Point(123, 3)
        Me.CmbSection.Name = "CmbSection"
        Me.CmbSection.Size = New System.Drawing.Size(181, 21)
        Me.CmbSection.TabIndex = 1
        '
        'LblSection
        '
        Me.LblSection.AutoSize = True
        Me.LblSection.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblSection.Location = New System.Drawing.Point(63, 0)
        Me.LblSection.Name = "LblSection"
        Me.LblSection.Size = New System.Drawing.Size(54, 26)
        Me.LblSection.TabIndex = 0
        Me.LblSection.Text = "SECTION"
        '
        'CmbLane
        '
        Me.CmbLane.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLane.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbLane.FormattingEnabled = True
        Me.CmbLane.Location = New System.Drawing.Point(123, 29)
        Me.CmbLane.Name = "CmbLane"
        Me.CmbLane.Size = New System.Drawing.Size(181, 21)
        Me.CmbLane.TabIndex = 2
        '
        'LblLane
        '
        Me.LblLane.AutoSize = True
        Me.LblLane.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblLane.Location = New System.Drawing.Point(82, 26)
        Me.LblLane.Name = "LblLane"
        Me.LblLane.Size = New System.Drawing.Size(35, 26)
        Me.LblLane.TabIndex = 6
        Me.LblLane.Text = "LANE"
        Me.LblLane.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPairOdd
        '
        Me.LblPairOdd.AutoSize = True
        Me.LblPairOdd.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPairOdd.Location = New System.Drawing.Point(319, 26)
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
        Me.LblHeight.Location = New System.Drawing.Point(332, 52)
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
        Me.LblDepth.Location = New System.Drawing.Point(336, 78)
        Me.LblDepth.Name = "LblDepth"
        Me.LblDepth.Size = New System.Drawing.Size(44, 30)
        Me.LblDepth.TabIndex = 52
        Me.LblDepth.Text = "DEPTH"
        Me.LblDepth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtDescription
        '
        Me.TxtDescription.Location = New System.Drawing.Point(123, 55)
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.Size = New System.Drawing.Size(181, 20)
        Me.TxtDescription.TabIndex = 4
        '
        'LblDescription
        '
        Me.LblDescription.AutoSize = True
        Me.LblDescription.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDescription.Location = New System.Drawing.Point(37, 52)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(80, 26)
        Me.LblDescription.TabIndex = 46
        Me.LblDescription.Text = "DESCRIPTION"
        Me.LblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrpContents
        '
        Me.GrpContents.Controls.Add(Me.TableLayoutPanel2)
        Me.GrpContents.Location = New System.Drawing.Point(475, 6)
        Me.GrpContents.Name = "GrpContents"
        Me.GrpContents.Size = New System.Drawing.Size(244, 83)
        Me.GrpContents.TabIndex = 19
        Me.GrpContents.TabStop = False
        Me.GrpContents.Text = "Contents"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 92.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 136.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TxtSku, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtLpnCode, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblLpnCode, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblSku, 0, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(6, 21)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(228, 53)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'TxtSku
        '
        Me.TxtSku.Location = New System.Drawing.Point(95, 29)
        Me.TxtSku.Name = "TxtSku"
        Me.TxtSku.Size = New System.Drawing.Size(130, 20)
        Me.TxtSku.TabIndex = 10
        '
        'TxtLpnCode
        '
        Me.TxtLpnCode.Location = New System.Drawing.Point(95, 3)
        Me.TxtLpnCode.Name = "TxtLpnCode"
        Me.TxtLpnCode.Size = New System.Drawing.Size(130, 20)
        Me.TxtLpnCode.TabIndex = 9
        '
        'LblLpnCode
        '
        Me.LblLpnCode.AutoSize = True
        Me.LblLpnCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblLpnCode.Location = New System.Drawing.Point(28, 0)
        Me.LblLpnCode.Name = "LblLpnCode"
        Me.LblLpnCode.Size = New System.Drawing.Size(61, 26)
        Me.LblLpnCode.TabIndex = 50
        Me.LblLpnCode.Text = "LPN CODE"
        Me.LblLpnCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSku
        '
        Me.LblSku.AutoSize = True
        Me.LblSku.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblSku.Location = New System.Drawing.Point(60, 26)
        Me.LblSku.Name = "LblSku"
        Me.LblSku.Size = New System.Drawing.Size(29, 27)
        Me.LblSku.TabIndex = 53
        Me.LblSku.Text = "SKU"
        Me.LblSku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabCharacteristics
        '
        Me.TabCharacteristics.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabCharacteristics.Controls.Add(Me.GrpCharacteristics)
        Me.TabCharacteristics.Location = New System.Drawing.Point(4, 22)
        Me.TabCharacteristics.Name = "TabCharacteristics"
        Me.TabCharacteristics.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCharacteristics.Size = New System.Drawing.Size(1035, 144)
        Me.TabCharacteristics.TabIndex = 1
        Me.TabCharacteristics.Text = "Characteristics"
        '
        'GrpCharacteristics
        '
        Me.GrpCharacteristics.Controls.Add(Me.TableLayoutPanel3)
        Me.GrpCharacteristics.Location = New System.Drawing.Point(6, 6)
        Me.GrpCharacteristics.Name = "GrpCharacteristics"
        Me.GrpCharacteristics.Size = New System.Drawing.Size(642, 78)
        Me.GrpCharacteristics.TabIndex = 22
        Me.GrpCharacteristics.TabStop = False
        Me.GrpCharacteristics.Text = "Characteristics"
        Me.GrpCharacteristics.UseCompatibleTextRendering = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 84.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 376.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 389.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.LblItem, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblOwner, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LblOwnerValue, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LblItemValue, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel9, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel10, 2, 1)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(6, 14)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(546, 58)
        Me.TableLayoutPanel3.TabIndex = 2
        '
        'LblItem
        '
        Me.LblItem.AutoSize = True
        Me.LblItem.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblItem.Location = New System.Drawing.Point(48, 28)
        Me.LblItem.Name = "LblItem"
        Me.LblItem.Size = New System.Drawing.Size(33, 30)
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
        Me.LblOwnerValue.Size = New System.Drawing.Size(368, 20)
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
        Me.LblItemValue.Size = New System.Drawing.Size(368, 21)
        Me.LblItemValue.TabIndex = 34
        Me.LblItemValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.BtnOwnersSupr)
        Me.Panel9.Controls.Add(Me.BtnOwners)
        Me.Panel9.Location = New System.Drawing.Point(462, 2)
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
        Me.Panel10.Location = New System.Drawing.Point(462, 30)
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
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1043, 32)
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
        'PanelTools
        '
        Me.PanelTools.Controls.Add(Me.BtnSearch)
        Me.PanelTools.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelTools.Location = New System.Drawing.Point(4, 273)
        Me.PanelTools.Name = "PanelTools"
        Me.PanelTools.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.PanelTools.Size = New System.Drawing.Size(1043, 31)
        Me.PanelTools.TabIndex = 3
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearch.Image = My.Resources.Resources.BtnSearch_Image
        Me.BtnSearch.Location = New System.Drawing.Point(953, 0)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(82, 31)
        Me.BtnSearch.TabIndex = 20
        Me.BtnSearch.Text = "SEARCH"
        Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.LblPathMenu)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 496)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(1051, 24)
        Me.PnlFooter.TabIndex = 25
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
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 304)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(1051, 192)
        Me.ReportViewer1.TabIndex = 26
        '
        'RackPositionsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1051, 520)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.PnlFooter)
        Me.Controls.Add(Me.PanelHeader)
        Me.Name = "RackPositionsForm"
        Me.Text = "RackPositionsForm"
        Me.PanelHeader.ResumeLayout(False)
        Me.GrpRackPositionState.ResumeLayout(False)
        Me.GrpRackPositionState.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabRackPositions.ResumeLayout(False)
        Me.GrpRackPosition.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GrpContents.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TabCharacteristics.ResumeLayout(False)
        Me.GrpCharacteristics.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelTools.ResumeLayout(False)
        Me.PnlFooter.ResumeLayout(False)
        Me.PnlFooter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelHeader As System.Windows.Forms.Panel
    Friend WithEvents GrpContents As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PanelTools As System.Windows.Forms.Panel
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents PnlFooter As System.Windows.Forms.Panel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents GrpRackPosition As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents TxtDepth As System.Windows.Forms.TextBox
    Friend WithEvents TxtHeigth As System.Windows.Forms.TextBox
    Friend WithEvents CmbPairOdd As System.Windows.Forms.ComboBox
    Friend WithEvents TxtColumn As System.Windows.Forms.TextBox
    Friend WithEvents LblColumn As System.Windows.Forms.Label
    Friend WithEvents CmbSection As System.Windows.Forms.ComboBox
    Friend WithEvents LblSection As System.Windows.Forms.Label
    Friend WithEvents CmbLane As System.Windows.Forms.ComboBox
    Friend WithEvents LblLane As System.Windows.Forms.Label
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents TxtDescription As System.Windows.Forms.TextBox
    Friend WithEvents LblPairOdd As System.Windows.Forms.Label
    Friend WithEvents LblHeight As System.Windows.Forms.Label
    Friend WithEvents LblDepth As System.Windows.Forms.Label
    Friend WithEvents LblLpnCode As System.Windows.Forms.Label
    Friend WithEvents LblSku As System.Windows.Forms.Label
    Friend WithEvents TxtSku As System.Windows.Forms.TextBox
    Friend WithEvents TxtLpnCode As System.Windows.Forms.TextBox
    Friend WithEvents GrpRackPositionState As System.Windows.Forms.GroupBox
    Friend WithEvents ChkBLState As System.Windows.Forms.CheckBox
    Friend WithEvents ChkREState As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRIState As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDOState As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDLState As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAllStates As System.Windows.Forms.CheckBox
    Friend WithEvents GrpCharacteristics As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabRackPositions As System.Windows.Forms.TabPage
    Friend WithEvents TabCharacteristics As System.Windows.Forms.TabPage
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
