<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalvoLor_P5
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
        Me.components = New System.ComponentModel.Container()
        Me.cmbAppliance = New System.Windows.Forms.ComboBox()
        Me.lblComboBox = New System.Windows.Forms.Label()
        Me.txtKiloCost = New System.Windows.Forms.TextBox()
        Me.txtApplCost = New System.Windows.Forms.TextBox()
        Me.txtNumHours = New System.Windows.Forms.TextBox()
        Me.lblPower = New System.Windows.Forms.Label()
        Me.lblHrs = New System.Windows.Forms.Label()
        Me.lblAppliance = New System.Windows.Forms.Label()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.ErrorKilo = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ErrorAppliance = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ErrorNumHours = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.btnSaveResults = New System.Windows.Forms.Button()
        Me.grpWaterAppliance = New System.Windows.Forms.GroupBox()
        Me.lblWaterCost = New System.Windows.Forms.Label()
        Me.lblGallons = New System.Windows.Forms.Label()
        Me.txtWaterCost = New System.Windows.Forms.TextBox()
        Me.txtNumGallons = New System.Windows.Forms.TextBox()
        Me.ErrorNumGallons = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ErrorWtrCost = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSaveText = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadTextFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.btnKwH = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblYearlyTotal = New System.Windows.Forms.Label()
        Me.lblMonthlyTotal = New System.Windows.Forms.Label()
        Me.lblDailyTotal = New System.Windows.Forms.Label()
        Me.txtYearlyTotal = New System.Windows.Forms.TextBox()
        Me.txtMonthlyTotal = New System.Windows.Forms.TextBox()
        Me.txtDailyTotal = New System.Windows.Forms.TextBox()
        CType(Me.ErrorKilo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorAppliance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorNumHours, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpWaterAppliance.SuspendLayout()
        CType(Me.ErrorNumGallons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorWtrCost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbAppliance
        '
        Me.cmbAppliance.FormattingEnabled = True
        Me.cmbAppliance.Location = New System.Drawing.Point(151, 31)
        Me.cmbAppliance.Name = "cmbAppliance"
        Me.cmbAppliance.Size = New System.Drawing.Size(121, 21)
        Me.cmbAppliance.TabIndex = 0
        '
        'lblComboBox
        '
        Me.lblComboBox.AutoSize = True
        Me.lblComboBox.Location = New System.Drawing.Point(4, 34)
        Me.lblComboBox.Name = "lblComboBox"
        Me.lblComboBox.Size = New System.Drawing.Size(138, 13)
        Me.lblComboBox.TabIndex = 2
        Me.lblComboBox.Text = "Please Select An Appliance"
        '
        'txtKiloCost
        '
        Me.txtKiloCost.Location = New System.Drawing.Point(151, 67)
        Me.txtKiloCost.Name = "txtKiloCost"
        Me.txtKiloCost.Size = New System.Drawing.Size(121, 20)
        Me.txtKiloCost.TabIndex = 1
        Me.txtKiloCost.Text = "0.0"
        '
        'txtApplCost
        '
        Me.txtApplCost.Location = New System.Drawing.Point(151, 100)
        Me.txtApplCost.Name = "txtApplCost"
        Me.txtApplCost.Size = New System.Drawing.Size(121, 20)
        Me.txtApplCost.TabIndex = 2
        Me.txtApplCost.Text = "0.0"
        '
        'txtNumHours
        '
        Me.txtNumHours.Location = New System.Drawing.Point(151, 133)
        Me.txtNumHours.Name = "txtNumHours"
        Me.txtNumHours.Size = New System.Drawing.Size(121, 20)
        Me.txtNumHours.TabIndex = 3
        Me.txtNumHours.Text = "0"
        '
        'lblPower
        '
        Me.lblPower.AutoSize = True
        Me.lblPower.Location = New System.Drawing.Point(69, 70)
        Me.lblPower.Name = "lblPower"
        Me.lblPower.Size = New System.Drawing.Size(73, 13)
        Me.lblPower.TabIndex = 6
        Me.lblPower.Text = "Cost Per KwH"
        '
        'lblHrs
        '
        Me.lblHrs.AutoSize = True
        Me.lblHrs.Location = New System.Drawing.Point(12, 136)
        Me.lblHrs.Name = "lblHrs"
        Me.lblHrs.Size = New System.Drawing.Size(128, 13)
        Me.lblHrs.TabIndex = 7
        Me.lblHrs.Text = "Number of Hours Per Day"
        '
        'lblAppliance
        '
        Me.lblAppliance.AutoSize = True
        Me.lblAppliance.Location = New System.Drawing.Point(62, 103)
        Me.lblAppliance.Name = "lblAppliance"
        Me.lblAppliance.Size = New System.Drawing.Size(80, 13)
        Me.lblAppliance.TabIndex = 8
        Me.lblAppliance.Text = "Appliance KwH"
        '
        'btnReset
        '
        Me.btnReset.Location = New System.Drawing.Point(203, 308)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(86, 23)
        Me.btnReset.TabIndex = 5
        Me.btnReset.Text = "Reset"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'ErrorKilo
        '
        Me.ErrorKilo.ContainerControl = Me
        '
        'ErrorAppliance
        '
        Me.ErrorAppliance.ContainerControl = Me
        '
        'ErrorNumHours
        '
        Me.ErrorNumHours.ContainerControl = Me
        '
        'btnSaveResults
        '
        Me.btnSaveResults.Location = New System.Drawing.Point(93, 308)
        Me.btnSaveResults.Name = "btnSaveResults"
        Me.btnSaveResults.Size = New System.Drawing.Size(104, 23)
        Me.btnSaveResults.TabIndex = 4
        Me.btnSaveResults.Text = "Save to Text Box"
        Me.btnSaveResults.UseVisualStyleBackColor = True
        '
        'grpWaterAppliance
        '
        Me.grpWaterAppliance.Controls.Add(Me.lblWaterCost)
        Me.grpWaterAppliance.Controls.Add(Me.lblGallons)
        Me.grpWaterAppliance.Controls.Add(Me.txtWaterCost)
        Me.grpWaterAppliance.Controls.Add(Me.txtNumGallons)
        Me.grpWaterAppliance.Location = New System.Drawing.Point(10, 154)
        Me.grpWaterAppliance.Name = "grpWaterAppliance"
        Me.grpWaterAppliance.Size = New System.Drawing.Size(271, 69)
        Me.grpWaterAppliance.TabIndex = 14
        Me.grpWaterAppliance.TabStop = False
        Me.grpWaterAppliance.Text = "Water Appliances"
        Me.grpWaterAppliance.Visible = False
        '
        'lblWaterCost
        '
        Me.lblWaterCost.AutoSize = True
        Me.lblWaterCost.Location = New System.Drawing.Point(55, 21)
        Me.lblWaterCost.Name = "lblWaterCost"
        Me.lblWaterCost.Size = New System.Drawing.Size(80, 13)
        Me.lblWaterCost.TabIndex = 3
        Me.lblWaterCost.Text = "Cost Per Gallon"
        '
        'lblGallons
        '
        Me.lblGallons.AutoSize = True
        Me.lblGallons.Location = New System.Drawing.Point(21, 47)
        Me.lblGallons.Name = "lblGallons"
        Me.lblGallons.Size = New System.Drawing.Size(115, 13)
        Me.lblGallons.TabIndex = 2
        Me.lblGallons.Text = "Gallons Used Per Hour"
        '
        'txtWaterCost
        '
        Me.txtWaterCost.Location = New System.Drawing.Point(141, 18)
        Me.txtWaterCost.Name = "txtWaterCost"
        Me.txtWaterCost.Size = New System.Drawing.Size(121, 20)
        Me.txtWaterCost.TabIndex = 0
        Me.txtWaterCost.Text = "0.0"
        '
        'txtNumGallons
        '
        Me.txtNumGallons.Location = New System.Drawing.Point(141, 44)
        Me.txtNumGallons.Name = "txtNumGallons"
        Me.txtNumGallons.Size = New System.Drawing.Size(121, 20)
        Me.txtNumGallons.TabIndex = 1
        Me.txtNumGallons.Text = "0.0"
        '
        'ErrorNumGallons
        '
        Me.ErrorNumGallons.ContainerControl = Me
        '
        'ErrorWtrCost
        '
        Me.ErrorWtrCost.ContainerControl = Me
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.ListView1.Location = New System.Drawing.Point(301, 12)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(423, 319)
        Me.ListView1.TabIndex = 15
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Home Appliance"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Hours Per Day"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 86
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Daily Cost"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 63
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Monthly Cost"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 78
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Annual Cost"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader5.Width = 92
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.mnuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(740, 24)
        Me.MenuStrip1.TabIndex = 16
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileSaveText, Me.LoadTextFileToolStripMenuItem, Me.mnuFileExit})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'mnuFileSaveText
        '
        Me.mnuFileSaveText.Name = "mnuFileSaveText"
        Me.mnuFileSaveText.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuFileSaveText.Size = New System.Drawing.Size(197, 22)
        Me.mnuFileSaveText.Text = "&Save to Text File"
        '
        'LoadTextFileToolStripMenuItem
        '
        Me.LoadTextFileToolStripMenuItem.Name = "LoadTextFileToolStripMenuItem"
        Me.LoadTextFileToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.LoadTextFileToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.LoadTextFileToolStripMenuItem.Text = "&Load Text File"
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnuFileExit.Size = New System.Drawing.Size(197, 22)
        Me.mnuFileExit.Text = "E&xit"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Name = "mnuHelpAbout"
        Me.mnuHelpAbout.ShortcutKeyDisplayString = "Alt+"
        Me.mnuHelpAbout.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Oemplus), System.Windows.Forms.Keys)
        Me.mnuHelpAbout.Size = New System.Drawing.Size(137, 22)
        Me.mnuHelpAbout.Text = "&About"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnKwH
        '
        Me.btnKwH.Location = New System.Drawing.Point(12, 308)
        Me.btnKwH.Name = "btnKwH"
        Me.btnKwH.Size = New System.Drawing.Size(75, 23)
        Me.btnKwH.TabIndex = 17
        Me.btnKwH.Text = "View KwH"
        Me.btnKwH.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblYearlyTotal)
        Me.GroupBox1.Controls.Add(Me.lblMonthlyTotal)
        Me.GroupBox1.Controls.Add(Me.lblDailyTotal)
        Me.GroupBox1.Controls.Add(Me.txtYearlyTotal)
        Me.GroupBox1.Controls.Add(Me.txtMonthlyTotal)
        Me.GroupBox1.Controls.Add(Me.txtDailyTotal)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 236)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(271, 60)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Operating Costs"
        '
        'lblYearlyTotal
        '
        Me.lblYearlyTotal.Location = New System.Drawing.Point(207, 16)
        Me.lblYearlyTotal.Name = "lblYearlyTotal"
        Me.lblYearlyTotal.Size = New System.Drawing.Size(40, 14)
        Me.lblYearlyTotal.TabIndex = 5
        Me.lblYearlyTotal.Text = "Yearly"
        Me.lblYearlyTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonthlyTotal
        '
        Me.lblMonthlyTotal.Location = New System.Drawing.Point(110, 17)
        Me.lblMonthlyTotal.Name = "lblMonthlyTotal"
        Me.lblMonthlyTotal.Size = New System.Drawing.Size(52, 14)
        Me.lblMonthlyTotal.TabIndex = 4
        Me.lblMonthlyTotal.Text = "Monthly"
        Me.lblMonthlyTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDailyTotal
        '
        Me.lblDailyTotal.Location = New System.Drawing.Point(25, 17)
        Me.lblDailyTotal.Name = "lblDailyTotal"
        Me.lblDailyTotal.Size = New System.Drawing.Size(34, 14)
        Me.lblDailyTotal.TabIndex = 3
        Me.lblDailyTotal.Text = "Daily"
        Me.lblDailyTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtYearlyTotal
        '
        Me.txtYearlyTotal.Location = New System.Drawing.Point(192, 34)
        Me.txtYearlyTotal.Name = "txtYearlyTotal"
        Me.txtYearlyTotal.ReadOnly = True
        Me.txtYearlyTotal.Size = New System.Drawing.Size(70, 20)
        Me.txtYearlyTotal.TabIndex = 2
        Me.txtYearlyTotal.Text = "0.0"
        Me.txtYearlyTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMonthlyTotal
        '
        Me.txtMonthlyTotal.Location = New System.Drawing.Point(100, 34)
        Me.txtMonthlyTotal.Name = "txtMonthlyTotal"
        Me.txtMonthlyTotal.ReadOnly = True
        Me.txtMonthlyTotal.Size = New System.Drawing.Size(70, 20)
        Me.txtMonthlyTotal.TabIndex = 1
        Me.txtMonthlyTotal.Text = "0.0"
        Me.txtMonthlyTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDailyTotal
        '
        Me.txtDailyTotal.Location = New System.Drawing.Point(7, 34)
        Me.txtDailyTotal.Name = "txtDailyTotal"
        Me.txtDailyTotal.ReadOnly = True
        Me.txtDailyTotal.Size = New System.Drawing.Size(70, 20)
        Me.txtDailyTotal.TabIndex = 0
        Me.txtDailyTotal.Text = "0.0"
        Me.txtDailyTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CalvoLor_P5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(740, 349)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnKwH)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.grpWaterAppliance)
        Me.Controls.Add(Me.btnSaveResults)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.lblAppliance)
        Me.Controls.Add(Me.lblHrs)
        Me.Controls.Add(Me.lblPower)
        Me.Controls.Add(Me.txtNumHours)
        Me.Controls.Add(Me.txtApplCost)
        Me.Controls.Add(Me.txtKiloCost)
        Me.Controls.Add(Me.lblComboBox)
        Me.Controls.Add(Me.cmbAppliance)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "CalvoLor_P5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "P3"
        CType(Me.ErrorKilo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorAppliance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorNumHours, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpWaterAppliance.ResumeLayout(False)
        Me.grpWaterAppliance.PerformLayout()
        CType(Me.ErrorNumGallons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorWtrCost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbAppliance As System.Windows.Forms.ComboBox
    Friend WithEvents lblComboBox As System.Windows.Forms.Label
    Friend WithEvents txtKiloCost As System.Windows.Forms.TextBox
    Friend WithEvents txtApplCost As System.Windows.Forms.TextBox
    Friend WithEvents txtNumHours As System.Windows.Forms.TextBox
    Friend WithEvents lblPower As System.Windows.Forms.Label
    Friend WithEvents lblHrs As System.Windows.Forms.Label
    Friend WithEvents lblAppliance As System.Windows.Forms.Label
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents ErrorKilo As System.Windows.Forms.ErrorProvider
    Friend WithEvents ErrorAppliance As System.Windows.Forms.ErrorProvider
    Friend WithEvents ErrorNumHours As System.Windows.Forms.ErrorProvider
    Friend WithEvents btnSaveResults As System.Windows.Forms.Button
    Friend WithEvents grpWaterAppliance As System.Windows.Forms.GroupBox
    Friend WithEvents txtWaterCost As System.Windows.Forms.TextBox
    Friend WithEvents txtNumGallons As System.Windows.Forms.TextBox
    Friend WithEvents lblWaterCost As System.Windows.Forms.Label
    Friend WithEvents lblGallons As System.Windows.Forms.Label
    Friend WithEvents ErrorNumGallons As System.Windows.Forms.ErrorProvider
    Friend WithEvents ErrorWtrCost As System.Windows.Forms.ErrorProvider
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileSaveText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadTextFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnKwH As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblYearlyTotal As System.Windows.Forms.Label
    Friend WithEvents lblMonthlyTotal As System.Windows.Forms.Label
    Friend WithEvents lblDailyTotal As System.Windows.Forms.Label
    Friend WithEvents txtYearlyTotal As System.Windows.Forms.TextBox
    Friend WithEvents txtMonthlyTotal As System.Windows.Forms.TextBox
    Friend WithEvents txtDailyTotal As System.Windows.Forms.TextBox

End Class
