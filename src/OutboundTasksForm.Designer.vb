<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutboundTasksForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OutboundTasksForm))
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtProcess = New System.Windows.Forms.TextBox()
        Me.LblProcess = New System.Windows.Forms.Label()
        Me.LblPackingslip = New System.Windows.Forms.Label()
        Me.LblPurchase = New System.Windows.Forms.Label()
        Me.TxtTasks = New System.Windows.Forms.TextBox()
        Me.TxtOutboundOrder = New System.Windows.Forms.TextBox()
        Me.TxtPurchase = New System.Windows.Forms.TextBox()
        Me.TxtPackinSlip = New System.Windows.Forms.TextBox()
        Me.LblOutboundOrder = New System.Windows.Forms.Label()
        Me.LblTask = New System.Windows.Forms.Label()
        Me.LblCustomer = New System.Windows.Forms.Label()
        Me.LblCustomerValue = New System.Windows.Forms.Label()
        Me.LblCity = New System.Windows.Forms.Label()
        Me.LblCityValue = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.BtnCustomersSupr = New System.Windows.Forms.Button()
        Me.BtnCustomers = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BtnCitiesSupr = New System.Windows.Forms.Button()
        Me.BtnCities = New System.Windows.Forms.Button()
        Me.GrpDates = New System.Windows.Forms.GroupBox()
        Me.ChkDates = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblDateCreateEnd = New System.Windows.Forms.Label()
        Me.DtpDateEnd = New System.Windows.Forms.DateTimePicker()
        Me.LblDateCreateBegin = New System.Windows.Forms.Label()
        Me.DtpDateBegin = New System.Windows.Forms.DateTimePicker()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.PanelTools = New System.Windows.Forms.Panel()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.PanelHeader.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GrpDates.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelTools.SuspendLayout()
        Me.PnlFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.Transparent
        Me.PanelHeader.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelHeader.Controls.Add(Me.Panel2)
        Me.PanelHeader.Controls.Add(Me.PanelTools)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.PanelHeader.Size = New System.Drawing.Size(766, 237)
        Me.PanelHeader.TabIndex = 16
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 146.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 131.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 96.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 324.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblProcess, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPackingslip, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPurchase, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtTasks, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtOutboundOrder, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtPurchase, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtPackinSlip, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOutboundOrder, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblTask, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCustomer, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCustomerValue, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCity, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblCityValue, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GrpDates, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtProcess, 1, 4)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(11, 39)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(743, 161)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TxtProcess
        '
        Me.TxtProcess.Location = New System.Drawing.Point(149, 107)
        Me.TxtProcess.Name = "TxtProcess"
        Me.TxtProcess.Size = New System.Drawing.Size(120, 20)
        Me.TxtProcess.TabIndex = 5
        '
        'LblProcess
        '
        Me.LblProcess.AutoSize = True
        Me.LblProcess.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblProcess.Location = New System.Drawing.Point(85, 104)
        Me.LblProcess.Name = "LblProcess"
        Me.LblProcess.Size = New System.Drawing.Size(58, 26)
        Me.LblProcess.TabIndex = 57
        Me.LblProcess.Text = "PROCESS"
        Me.LblProcess.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPackingslip
        '
        Me.LblPackingslip.AutoSize = True
        Me.LblPackingslip.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPackingslip.Location = New System.Drawing.Point(66, 78)
        Me.LblPackingslip.Name = "LblPackingslip"
        Me.LblPackingslip.Size = New System.Drawing.Size(77, 26)
        Me.LblPackingslip.TabIndex = 46
        Me.LblPackingslip.Text = "PACKINGSLIP"
        Me.LblPackingslip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPurchase
        '
        Me.LblPurchase.AutoSize = True
        Me.LblPurchase.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblPurchase.Location = New System.Drawing.Point(77, 52)
        Me.LblPurchase.Name = "LblPurchase"
        Me.LblPurchase.Size = New System.Drawing.Size(66, 26)
        Me.LblPurchase.TabIndex = 45
        Me.LblPurchase.Text = "PURCHASE"
        Me.LblPurchase.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtTasks
        '
        Me.TxtTasks.Location = New System.Drawing.Point(149, 3)
        Me.TxtTasks.Name = "TxtTasks"
        Me.TxtTasks.Size = New System.Drawing.Size(120, 20)
        Me.TxtTasks.TabIndex = 1
        '
        'TxtOutboundOrder
        '
        Me.TxtOutboundOrder.Location = New System.Drawing.Point(149, 29)
        Me.TxtOutboundOrder.Name = "TxtOutboundOrder"
        Me.TxtOutboundOrder.Size = New System.Drawing.Size(120, 20)
        Me.TxtOutboundOrder.TabIndex = 2
        '
        'TxtPurchase
        '
        Me.TxtPurchase.Location = New System.Drawing.Point(149, 55)
        Me.TxtPurchase.Name = "TxtPurchase"
        Me.TxtPurchase.Size = New System.Drawing.Size(120, 20)
        Me.TxtPurchase.TabIndex = 3
        '
        'TxtPackinSlip
        '
        Me.TxtPackinSlip.Location = New System.Drawing.Point(149, 81)
        Me.TxtPackinSlip.Name = "TxtPackinSlip"
        Me.TxtPackinSlip.Size = New System.Drawing.Size(120, 20)
        Me.TxtPackinSlip.TabIndex = 4
        '
        'LblOutboundOrder
        '
        Me.LblOutboundOrder.AutoSize = True
        Me.LblOutboundOrder.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOutboundOrder.Location = New System.Drawing.Point(35, 26)
        Me.LblOutboundOrder.Name = "LblOutboundOrder"
        Me.LblOutboundOrder.Size = New System.Drawing.Size(108, 26)
        Me.LblOutboundOrder.TabIndex = 0
        Me.LblOutboundOrder.Text = "OUTBOUNDORDER"
        Me.LblOutboundOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTask
        '
        Me.LblTask.AutoSize = True
        Me.LblTask.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTask.Location = New System.Drawing.Point(108, 0)
        Me.LblTask.Name = "LblTask"
        Me.LblTask.Size = New System.Drawing.Size(35, 26)
        Me.LblTask.TabIndex = 6
        Me.LblTask.Text = "TASK"
        Me.LblTask.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCustomer
        '
        Me.LblCustomer.AutoSize = True
        Me.LblCustomer.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCustomer.Location = New System.Drawing.Point(295, 0)
        Me.LblCustomer.Name = "LblCustomer"
        Me.LblCustomer.Size = New System.Drawing.Size(75, 26)
        Me.LblCustomer.TabIndex = 50
        Me.LblCustomer.Text = "CUSTOMERS"
        Me.LblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCustomerValue
        '
        Me.LblCustomerValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCustomerValue.AutoSize = False
        Me.LblCustomerValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblCustomerValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCustomerValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCustomerValue.Location = New System.Drawing.Point(377, 2)
        Me.LblCustomerValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblCustomerValue.Name = "LblCustomerValue"
        Me.LblCustomerValue.Padding = New System.Windows.Forms.Padding(3)
        Me.LblCustomerValue.Size = New System.Drawing.Size(316, 21)
        Me.LblCustomerValue.TabIndex = 54
        Me.LblCustomerValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblCity
        '
        Me.LblCity.AutoSize = True
        Me.LblCity.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCity.Location = New System.Drawing.Point(339, 26)
        Me.LblCity.Name = "LblCity"
        Me.LblCity.Size = New System.Drawing.Size(31, 26)
        Me.LblCity.TabIndex = 51
        Me.LblCity.Text = "CITY"
        Me.LblCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblCityValue
        '
        Me.LblCityValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCityValue.AutoSize = False
        Me.LblCityValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblCityValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCityValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCityValue.Location = New System.Drawing.Point(377, 28)
        Me.LblCityValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblCityValue.Name = "LblCityValue"
        Me.LblCityValue.Padding = New System.Windows.Forms.Padding(3)
        Me.LblCityValue.Size = New System.Drawing.Size(316, 21)
        Me.LblCityValue.TabIndex = 52
        Me.LblCityValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.BtnCustomersSupr)
        Me.Panel5.Controls.Add(Me.BtnCustomers)
        Me.Panel5.Location = New System.Drawing.Point(699, 2)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(32, 22)
        Me.Panel5.TabIndex = 55
        '
        'BtnCustomersSupr
        '
        Me.BtnCustomersSupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnCustomersSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnCustomersSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCustomersSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCustomersSupr.Location = New System.Drawing.Point(30, 0)
        Me.BtnCustomersSupr.Name = "BtnCustomersSupr"
        Me.BtnCustomersSupr.Size = New System.Drawing.Size(30, 22)
        Me.BtnCustomersSupr.TabIndex = 4
        Me.BtnCustomersSupr.Text = "-"
        Me.BtnCustomersSupr.UseVisualStyleBackColor = True
        Me.BtnCustomersSupr.Visible = False
        '
        'BtnCustomers
        '
        Me.BtnCustomers.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnCustomers.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnCustomers.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCustomers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCustomers.Location = New System.Drawing.Point(0, 0)
        Me.BtnCustomers.Name = "BtnCustomers"
        Me.BtnCustomers.Size = New System.Drawing.Size(30, 22)
        Me.BtnCustomers.TabIndex = 6
        Me.BtnCustomers.Text = "..."
        Me.BtnCustomers.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.BtnCitiesSupr)
        Me.Panel4.Controls.Add(Me.BtnCities)
        Me.Panel4.Location = New System.Drawing.Point(699, 28)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(35, 22)
        Me.Panel4.TabIndex = 53
        '
        'BtnCitiesSupr
        '
        Me.BtnCitiesSupr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnCitiesSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnCitiesSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCitiesSupr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCitiesSupr.Location = New System.Drawing.Point(30, 0)
        Me.BtnCitiesSupr.Name = "BtnCitiesSupr"
        Me.BtnCitiesSupr.Size = New System.Drawing.Size(30, 22)
        Me.BtnCitiesSupr.TabIndex = 34
        Me.BtnCitiesSupr.Text = "-"
        Me.BtnCitiesSupr.UseVisualStyleBackColor = True
        Me.BtnCitiesSupr.Visible = False
        '
        'BtnCities
        '
        Me.BtnCities.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnCities.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PowderBlue
        Me.BtnCities.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCities.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCities.Location = New System.Drawing.Point(0, 0)
        Me.BtnCities.Name = "BtnCities"
        Me.BtnCities.Size = New System.Drawing.Size(30, 22)
        Me.BtnCities.TabIndex = 7
        Me.BtnCities.Text = "..."
        Me.BtnCities.UseVisualStyleBackColor = True
        '
        'GrpDates
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.GrpDates, 2)
        Me.GrpDates.Controls.Add(Me.ChkDates)
        Me.GrpDates.Controls.Add(Me.TableLayoutPanel3)
        Me.GrpDates.Location = New System.Drawing.Point(376, 55)
        Me.GrpDates.Name = "GrpDates"
        Me.TableLayoutPanel1.SetRowSpan(Me.GrpDates, 4)
        Me.GrpDates.Size = New System.Drawing.Size(284, 103)
        Me.GrpDates.TabIndex = 56
        Me.GrpDates.TabStop = False
        Me.GrpDates.Text = "Date Created"
        '
        'ChkDates
        '
        Me.ChkDates.AutoSize = True
        Me.ChkDates.Checked = True
        Me.ChkDates.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkDates.Location = New System.Drawing.Point(6, 18)
        Me.ChkDates.Name = "ChkDates"
        Me.ChkDates.Size = New System.Drawing.Size(54, 17)
        Me.ChkDates.TabIndex = 20
        Me.ChkDates.Text = "Dates"
        Me.ChkDates.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 42.61604!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 57.38396!))
        Me.TableLayoutPanel3.Controls.Add(Me.LblDateCreateEnd, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.DtpDateEnd, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.LblDateCreateBegin, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.DtpDateBegin, 1, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(6, 41)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(237, 56)
        Me.TableLayoutPanel3.TabIndex = 19
        '
        'LblDateCreateEnd
        '
        Me.LblDateCreateEnd.AutoSize = True
        Me.LblDateCreateEnd.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDateCreateEnd.Location = New System.Drawing.Point(33, 28)
        Me.LblDateCreateEnd.Name = "LblDateCreateEnd"
        Me.LblDateCreateEnd.Size = New System.Drawing.Size(65, 28)
        Me.LblDateCreateEnd.TabIndex = 15
        Me.LblDateCreateEnd.Text = "DATE_END"
        Me.LblDateCreateEnd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DtpDateEnd
        '
        Me.DtpDateEnd.Location = New System.Drawing.Point(104, 31)
        Me.DtpDateEnd.Name = "DtpDateEnd"
        Me.DtpDateEnd.Size = New System.Drawing.Size(130, 20)
        Me.DtpDateEnd.TabIndex = 7
        '
        'LblDateCreateBegin
        '
        Me.LblDateCreateBegin.AutoSize = True
        Me.LblDateCreateBegin.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDateCreateBegin.Location = New System.Drawing.Point(23, 0)
        Me.LblDateCreateBegin.Name = "LblDateCreateBegin"
        Me.LblDateCreateBegin.Size = New System.Drawing.Size(75, 28)
        Me.LblDateCreateBegin.TabIndex = 14
        Me.LblDateCreateBegin.Text = "DATE_BEGIN"
        Me.LblDateCreateBegin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DtpDateBegin
        '
        Me.DtpDateBegin.Location = New System.Drawing.Point(104, 3)
        Me.DtpDateBegin.Name = "DtpDateBegin"
        Me.DtpDateBegin.Size = New System.Drawing.Size(130, 20)
        Me.DtpDateBegin.TabIndex = 6
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(758, 32)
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
        Me.PanelTools.Location = New System.Drawing.Point(4, 206)
        Me.PanelTools.Name = "PanelTools"
        Me.PanelTools.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.PanelTools.Size = New System.Drawing.Size(758, 31)
        Me.PanelTools.TabIndex = 3
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearch.Image = My.Resources.Resources.BtnSearch_Image
        Me.BtnSearch.Location = New System.Drawing.Point(668, 0)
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
        Me.PnlFooter.Location = New System.Drawing.Point(0, 402)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(766, 24)
        Me.PnlFooter.TabIndex = 26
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
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 237)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(766, 165)
        Me.ReportViewer1.TabIndex = 27
        '
        'OutboundTasksForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(766, 426)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.PnlFooter)
        Me.Controls.Add(Me.PanelHeader)
        Me.Name = "OutboundTasksForm"
        Me.Text = "OutboundTasksForm"
        Me.PanelHeader.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GrpDates.ResumeLayout(False)
        Me.GrpDates.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelTools.ResumeLayout(False)
        Me.PnlFooter.ResumeLayout(False)
        Me.PnlFooter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelHeader As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblOutboundOrder As System.Windows.Forms.Label
    Friend WithEvents LblTask As System.Windows.Forms.Label
    Friend WithEvents LblPackingslip As System.Windows.Forms.Label
    Friend WithEvents LblPurchase As System.Windows.Forms.Label
    Friend WithEvents TxtOutboundOrder As System.Windows.Forms.TextBox
    Friend WithEvents LblCustomer As System.Windows.Forms.Label
    Friend WithEvents LblCity As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents PanelTools As System.Windows.Forms.Panel
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents PnlFooter As System.Windows.Forms.Panel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents TxtTasks As System.Windows.Forms.TextBox
    Friend WithEvents TxtPurchase As System.Windows.Forms.TextBox
    Friend WithEvents TxtPackinSlip As System.Windows.Forms.TextBox
    Friend WithEvents LblCityValue As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BtnCitiesSupr As System.Windows.Forms.Button
    Friend WithEvents BtnCities As System.Windows.Forms.Button
    Friend WithEvents LblCustomerValue As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents BtnCustomersSupr As System.Windows.Forms.Button
    Friend WithEvents BtnCustomers As System.Windows.Forms.Button
    Friend WithEvents GrpDates As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblDateCreateEnd As System.Windows.Forms.Label
    Friend WithEvents DtpDateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblDateCreateBegin As System.Windows.Forms.Label
    Friend WithEvents DtpDateBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblProcess As System.Windows.Forms.Label
    Friend WithEvents TxtProcess As System.Windows.Forms.TextBox
    Friend WithEvents ChkDates As System.Windows.Forms.CheckBox
End Class
