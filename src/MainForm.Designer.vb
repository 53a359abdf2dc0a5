<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCity = New System.Windows.Forms.Label()
        Me.CmbCity = New System.Windows.Forms.ComboBox()
        Me.LblPlant = New System.Windows.Forms.Label()
        Me.CmbPlant = New System.Windows.Forms.ComboBox()
        Me.LblDepot = New System.Windows.Forms.Label()
        Me.CmbDepot = New System.Windows.Forms.ComboBox()
        Me.LblOwner = New System.Windows.Forms.Label()
        Me.CmbOwner = New System.Windows.Forms.ComboBox()
        Me.PnlScreens = New System.Windows.Forms.FlowLayoutPanel()
        Me.BtnInventoryItems = New System.Windows.Forms.Button()
        Me.BtnInventorySku = New System.Windows.Forms.Button()
        Me.BtnInventoryLocations = New System.Windows.Forms.Button()
        Me.BtnRackPositions = New System.Windows.Forms.Button()
        Me.BtnOutboundTasks = New System.Windows.Forms.Button()
        Me.BtnInsurances = New System.Windows.Forms.Button()
        Me.BtnSummaryInsurances = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PnlScreens.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Padding = New System.Windows.Forms.Padding(8, 6, 0, 0)
        Me.LblTitle.Size = New System.Drawing.Size(460, 34)
        Me.LblTitle.Text = "Title"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblCity, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbCity, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblPlant, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbPlant, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDepot, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbDepot, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOwner, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbOwner, 1, 3)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 40)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(410, 122)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'LblCity
        '
        Me.LblCity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblCity.Name = "LblCity"
        Me.LblCity.Text = "CITY"
        Me.LblCity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbCity
        '
        Me.CmbCity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCity.Name = "CmbCity"
        Me.CmbCity.Size = New System.Drawing.Size(290, 21)
        Me.CmbCity.TabIndex = 0
        '
        'LblPlant
        '
        Me.LblPlant.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblPlant.Name = "LblPlant"
        Me.LblPlant.Text = "PLANT"
        Me.LblPlant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbPlant
        '
        Me.CmbPlant.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPlant.Name = "CmbPlant"
        Me.CmbPlant.Size = New System.Drawing.Size(290, 21)
        Me.CmbPlant.TabIndex = 1
        '
        'LblDepot
        '
        Me.LblDepot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblDepot.Name = "LblDepot"
        Me.LblDepot.Text = "DEPOT"
        Me.LblDepot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbDepot
        '
        Me.CmbDepot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDepot.Name = "CmbDepot"
        Me.CmbDepot.Size = New System.Drawing.Size(290, 21)
        Me.CmbDepot.TabIndex = 2
        '
        'LblOwner
        '
        Me.LblOwner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblOwner.Name = "LblOwner"
        Me.LblOwner.Text = "OWNER"
        Me.LblOwner.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbOwner
        '
        Me.CmbOwner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOwner.Name = "CmbOwner"
        Me.CmbOwner.Size = New System.Drawing.Size(290, 21)
        Me.CmbOwner.TabIndex = 3
        '
        'PnlScreens
        '
        Me.PnlScreens.Controls.Add(Me.BtnInventoryItems)
        Me.PnlScreens.Controls.Add(Me.BtnInventorySku)
        Me.PnlScreens.Controls.Add(Me.BtnInventoryLocations)
        Me.PnlScreens.Controls.Add(Me.BtnRackPositions)
        Me.PnlScreens.Controls.Add(Me.BtnOutboundTasks)
        Me.PnlScreens.Controls.Add(Me.BtnInsurances)
        Me.PnlScreens.Controls.Add(Me.BtnSummaryInsurances)
        Me.PnlScreens.Enabled = False
        Me.PnlScreens.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.PnlScreens.Location = New System.Drawing.Point(12, 172)
        Me.PnlScreens.Name = "PnlScreens"
        Me.PnlScreens.Size = New System.Drawing.Size(410, 260)
        Me.PnlScreens.TabIndex = 2
        '
        'BtnInventoryItems
        '
        Me.BtnInventoryItems.Name = "BtnInventoryItems"
        Me.BtnInventoryItems.Size = New System.Drawing.Size(300, 30)
        Me.BtnInventoryItems.TabIndex = 0
        Me.BtnInventoryItems.UseVisualStyleBackColor = True
        '
        'BtnInventorySku
        '
        Me.BtnInventorySku.Name = "BtnInventorySku"
        Me.BtnInventorySku.Size = New System.Drawing.Size(300, 30)
        Me.BtnInventorySku.TabIndex = 1
        Me.BtnInventorySku.UseVisualStyleBackColor = True
        '
        'BtnInventoryLocations
        '
        Me.BtnInventoryLocations.Name = "BtnInventoryLocations"
        Me.BtnInventoryLocations.Size = New System.Drawing.Size(300, 30)
        Me.BtnInventoryLocations.TabIndex = 2
        Me.BtnInventoryLocations.UseVisualStyleBackColor = True
        '
        'BtnRackPositions
        '
        Me.BtnRackPositions.Name = "BtnRackPositions"
        Me.BtnRackPositions.Size = New System.Drawing.Size(300, 30)
        Me.BtnRackPositions.TabIndex = 3
        Me.BtnRackPositions.UseVisualStyleBackColor = True
        '
        'BtnOutboundTasks
        '
        Me.BtnOutboundTasks.Name = "BtnOutboundTasks"
        Me.BtnOutboundTasks.Size = New System.Drawing.Size(300, 30)
        Me.BtnOutboundTasks.TabIndex = 4
        Me.BtnOutboundTasks.UseVisualStyleBackColor = True
        '
        'BtnInsurances
        '
        Me.BtnInsurances.Name = "BtnInsurances"
        Me.BtnInsurances.Size = New System.Drawing.Size(300, 30)
        Me.BtnInsurances.TabIndex = 5
        Me.BtnInsurances.UseVisualStyleBackColor = True
        '
        'BtnSummaryInsurances
        '
        Me.BtnSummaryInsurances.Name = "BtnSummaryInsurances"
        Me.BtnSummaryInsurances.Size = New System.Drawing.Size(300, 30)
        Me.BtnSummaryInsurances.TabIndex = 6
        Me.BtnSummaryInsurances.UseVisualStyleBackColor = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(440, 450)
        Me.Controls.Add(Me.PnlScreens)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.LblTitle)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MainForm"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PnlScreens.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblCity As System.Windows.Forms.Label
    Friend WithEvents CmbCity As System.Windows.Forms.ComboBox
    Friend WithEvents LblPlant As System.Windows.Forms.Label
    Friend WithEvents CmbPlant As System.Windows.Forms.ComboBox
    Friend WithEvents LblDepot As System.Windows.Forms.Label
    Friend WithEvents CmbDepot As System.Windows.Forms.ComboBox
    Friend WithEvents LblOwner As System.Windows.Forms.Label
    Friend WithEvents CmbOwner As System.Windows.Forms.ComboBox
    Friend WithEvents PnlScreens As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents BtnInventoryItems As System.Windows.Forms.Button
    Friend WithEvents BtnInventorySku As System.Windows.Forms.Button
    Friend WithEvents BtnInventoryLocations As System.Windows.Forms.Button
    Friend WithEvents BtnRackPositions As System.Windows.Forms.Button
    Friend WithEvents BtnOutboundTasks As System.Windows.Forms.Button
    Friend WithEvents BtnInsurances As System.Windows.Forms.Button
    Friend WithEvents BtnSummaryInsurances As System.Windows.Forms.Button
End Class
