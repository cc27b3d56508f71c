Partial Class Form48
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form48))
        Me.AUTOCALBox.BackColor = System.Drawing.Color.Transparent
        Me.AUTOCALBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AUTOCALBox.Name = "AUTOCALBox"
        Me.ToolTip1.SetToolTip(Me.AUTOCALBox, resources.GetString("AUTOCALBox.ToolTip"))
        Me.AUTOCALBox.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.CALBox, "CALBox")
        Me.CALBox.BackColor = System.Drawing.Color.Transparent
        Me.CALBox.ForeColor = System.Drawing.Color.Red
        Me.CALBox.Name = "CALBox"
        Me.ToolTip1.SetToolTip(Me.CALBox, resources.GetString("CALBox.ToolTip"))
        Me.CALBox.UseVisualStyleBackColor = False
        Me.TabsTextBox.BackColor = System.Drawing.SystemColors.Control
        Me.TabsTextBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TabsTextBox, "TabsTextBox")
        Me.TabsTextBox.Name = "TabsTextBox"
        Me.TabsTextBox.ReadOnly = True
        Me.TabsTextBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TabsTextBox, resources.GetString("TabsTextBox.ToolTip"))
        Me.FabsTextBox.BackColor = System.Drawing.SystemColors.Control
        Me.FabsTextBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FabsTextBox, "FabsTextBox")
        Me.FabsTextBox.Name = "FabsTextBox"
        Me.FabsTextBox.ReadOnly = True
        Me.FabsTextBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FabsTextBox, resources.GetString("FabsTextBox.ToolTip"))
        Me.ALCGroupBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ALCGroupBox.Controls.Add(Me.ALCULOKBox)
        Me.ALCGroupBox.Controls.Add(Me.ALCABSBox)
        Me.ALCGroupBox.Controls.Add(Me.ALCMONBox)
        Me.ALCGroupBox.Controls.Add(Me.ALCENBox)
        resources.ApplyResources(Me.ALCGroupBox, "ALCGroupBox")
        Me.ALCGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.ALCGroupBox.Name = "ALCGroupBox"
        Me.ALCGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ALCGroupBox, resources.GetString("ALCGroupBox.ToolTip"))
        resources.ApplyResources(Me.ALCULOKBox, "ALCULOKBox")
        Me.ALCULOKBox.BackColor = System.Drawing.Color.Transparent
        Me.ALCULOKBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ALCULOKBox.Name = "ALCULOKBox"
        Me.ToolTip1.SetToolTip(Me.ALCULOKBox, resources.GetString("ALCULOKBox.ToolTip"))
        Me.ALCULOKBox.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.ALCABSBox, "ALCABSBox")
        Me.ALCABSBox.BackColor = System.Drawing.Color.Transparent
        Me.ALCABSBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ALCABSBox.Name = "ALCABSBox"
        Me.ToolTip1.SetToolTip(Me.ALCABSBox, resources.GetString("ALCABSBox.ToolTip"))
        Me.ALCABSBox.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.ALCMONBox, "ALCMONBox")
        Me.ALCMONBox.BackColor = System.Drawing.Color.Transparent
        Me.ALCMONBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ALCMONBox.Name = "ALCMONBox"
        Me.ToolTip1.SetToolTip(Me.ALCMONBox, resources.GetString("ALCMONBox.ToolTip"))
        Me.ALCMONBox.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.ALCENBox, "ALCENBox")
        Me.ALCENBox.BackColor = System.Drawing.Color.Transparent
        Me.ALCENBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ALCENBox.Name = "ALCENBox"
        Me.ToolTip1.SetToolTip(Me.ALCENBox, resources.GetString("ALCENBox.ToolTip"))
        Me.ALCENBox.UseVisualStyleBackColor = False
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        Me.RFTextBox.BackColor = System.Drawing.SystemColors.Control
        Me.RFTextBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.RFTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.RFTextBox, "RFTextBox")
        Me.RFTextBox.Name = "RFTextBox"
        Me.RFTextBox.ReadOnly = True
        Me.RFTextBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.RFTextBox, resources.GetString("RFTextBox.ToolTip"))
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        resources.ApplyResources(Me.StatBox, "StatBox")
        Me.StatBox.Name = "StatBox"
        Me.StatBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.StatBox, resources.GetString("StatBox.ToolTip"))
        Me.RefreshStatButton.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.RefreshStatButton, "RefreshStatButton")
        Me.RefreshStatButton.Image = My.Resources.Resources.status_chip
        Me.RefreshStatButton.Name = "RefreshStatButton"
        Me.ToolTip1.SetToolTip(Me.RefreshStatButton, resources.GetString("RefreshStatButton.ToolTip"))
        Me.RefreshStatButton.UseVisualStyleBackColor = False
        Me.WrAllSysButton.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.WrAllSysButton, "WrAllSysButton")
        Me.WrAllSysButton.Image = My.Resources.Resources.write_chip
        Me.WrAllSysButton.Name = "WrAllSysButton"
        Me.ToolTip1.SetToolTip(Me.WrAllSysButton, resources.GetString("WrAllSysButton.ToolTip"))
        Me.WrAllSysButton.UseVisualStyleBackColor = False
        Me.RdAllSysButton.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.RdAllSysButton, "RdAllSysButton")
        Me.RdAllSysButton.Image = My.Resources.Resources.read_chip
        Me.RdAllSysButton.Name = "RdAllSysButton"
        Me.ToolTip1.SetToolTip(Me.RdAllSysButton, resources.GetString("RdAllSysButton.ToolTip"))
        Me.RdAllSysButton.UseVisualStyleBackColor = False
        Me.GroupBox13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox13.Controls.Add(Me.Label72)
        Me.GroupBox13.Controls.Add(Me.LDOVTextBox)
        Me.GroupBox13.Controls.Add(Me.LDOENBox)
        resources.ApplyResources(Me.GroupBox13, "GroupBox13")
        Me.GroupBox13.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox13, resources.GetString("GroupBox13.ToolTip"))
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label72.Name = "Label72"
        Me.LDOVTextBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.LDOVTextBox, "LDOVTextBox")
        Me.LDOVTextBox.FormattingEnabled = True
        Me.LDOVTextBox.Items.AddRange(New Object() {resources.GetString("LDOVTextBox.Items"), resources.GetString("LDOVTextBox.Items1"), resources.GetString("LDOVTextBox.Items2"), resources.GetString("LDOVTextBox.Items3")})
        Me.LDOVTextBox.Name = "LDOVTextBox"
        Me.ToolTip1.SetToolTip(Me.LDOVTextBox, resources.GetString("LDOVTextBox.ToolTip"))
        resources.ApplyResources(Me.LDOENBox, "LDOENBox")
        Me.LDOENBox.BackColor = System.Drawing.Color.Transparent
        Me.LDOENBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LDOENBox.Name = "LDOENBox"
        Me.ToolTip1.SetToolTip(Me.LDOENBox, resources.GetString("LDOENBox.ToolTip"))
        Me.LDOENBox.UseVisualStyleBackColor = False
        Me.RFGroupBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RFGroupBox.Controls.Add(Me.MABSBox)
        Me.RFGroupBox.Controls.Add(Me.Label4)
        Me.RFGroupBox.Controls.Add(Me.RFOBox)
        Me.RFGroupBox.Controls.Add(Me.OMUTEBox)
        resources.ApplyResources(Me.RFGroupBox, "RFGroupBox")
        Me.RFGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.RFGroupBox.Name = "RFGroupBox"
        Me.RFGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.RFGroupBox, resources.GetString("RFGroupBox.ToolTip"))
        resources.ApplyResources(Me.MABSBox, "MABSBox")
        Me.MABSBox.BackColor = System.Drawing.Color.Transparent
        Me.MABSBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MABSBox.Name = "MABSBox"
        Me.ToolTip1.SetToolTip(Me.MABSBox, resources.GetString("MABSBox.ToolTip"))
        Me.MABSBox.UseVisualStyleBackColor = False
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Name = "Label4"
        Me.RFOBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.RFOBox, "RFOBox")
        Me.RFOBox.FormattingEnabled = True
        Me.RFOBox.Items.AddRange(New Object() {resources.GetString("RFOBox.Items"), resources.GetString("RFOBox.Items1"), resources.GetString("RFOBox.Items2"), resources.GetString("RFOBox.Items3")})
        Me.RFOBox.Name = "RFOBox"
        Me.ToolTip1.SetToolTip(Me.RFOBox, resources.GetString("RFOBox.ToolTip"))
        resources.ApplyResources(Me.OMUTEBox, "OMUTEBox")
        Me.OMUTEBox.BackColor = System.Drawing.Color.Transparent
        Me.OMUTEBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OMUTEBox.Name = "OMUTEBox"
        Me.ToolTipCP.SetToolTip(Me.OMUTEBox, resources.GetString("OMUTEBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.OMUTEBox, resources.GetString("OMUTEBox.ToolTip1"))
        Me.OMUTEBox.UseVisualStyleBackColor = False
        Me.LockDetGroupBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LockDetGroupBox.Controls.Add(Me.Label6)
        Me.LockDetGroupBox.Controls.Add(Me.Label5)
        Me.LockDetGroupBox.Controls.Add(Me.LKCTBox)
        Me.LockDetGroupBox.Controls.Add(Me.LKWINBox)
        resources.ApplyResources(Me.LockDetGroupBox, "LockDetGroupBox")
        Me.LockDetGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.LockDetGroupBox.Name = "LockDetGroupBox"
        Me.LockDetGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.LockDetGroupBox, resources.GetString("LockDetGroupBox.ToolTip"))
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Name = "Label6"
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Name = "Label5"
        Me.LKCTBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LKCTBox.DropDownWidth = 69
        resources.ApplyResources(Me.LKCTBox, "LKCTBox")
        Me.LKCTBox.FormattingEnabled = True
        Me.LKCTBox.Items.AddRange(New Object() {resources.GetString("LKCTBox.Items"), resources.GetString("LKCTBox.Items1"), resources.GetString("LKCTBox.Items2"), resources.GetString("LKCTBox.Items3")})
        Me.LKCTBox.Name = "LKCTBox"
        Me.ToolTip1.SetToolTip(Me.LKCTBox, resources.GetString("LKCTBox.ToolTip"))
        Me.LKWINBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LKWINBox.DropDownWidth = 69
        resources.ApplyResources(Me.LKWINBox, "LKWINBox")
        Me.LKWINBox.FormattingEnabled = True
        Me.LKWINBox.Items.AddRange(New Object() {resources.GetString("LKWINBox.Items"), resources.GetString("LKWINBox.Items1"), resources.GetString("LKWINBox.Items2"), resources.GetString("LKWINBox.Items3"), resources.GetString("LKWINBox.Items4"), resources.GetString("LKWINBox.Items5"), resources.GetString("LKWINBox.Items6"), resources.GetString("LKWINBox.Items7")})
        Me.LKWINBox.Name = "LKWINBox"
        Me.ToolTip1.SetToolTip(Me.LKWINBox, resources.GetString("LKWINBox.ToolTip"))
        Me.CPFuncsGroupBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CPFuncsGroupBox.Controls.Add(Me.CPUPBox)
        Me.CPFuncsGroupBox.Controls.Add(Me.CPDNBox)
        resources.ApplyResources(Me.CPFuncsGroupBox, "CPFuncsGroupBox")
        Me.CPFuncsGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.CPFuncsGroupBox.Name = "CPFuncsGroupBox"
        Me.CPFuncsGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CPFuncsGroupBox, resources.GetString("CPFuncsGroupBox.ToolTip"))
        resources.ApplyResources(Me.CPUPBox, "CPUPBox")
        Me.CPUPBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CPUPBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CPUPBox.Name = "CPUPBox"
        Me.ToolTipCP.SetToolTip(Me.CPUPBox, resources.GetString("CPUPBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.CPUPBox, resources.GetString("CPUPBox.ToolTip1"))
        Me.CPUPBox.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.CPDNBox, "CPDNBox")
        Me.CPDNBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CPDNBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CPDNBox.Name = "CPDNBox"
        Me.ToolTipCP.SetToolTip(Me.CPDNBox, resources.GetString("CPDNBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.CPDNBox, resources.GetString("CPDNBox.ToolTip1"))
        Me.CPDNBox.UseVisualStyleBackColor = False
        Me.CPGroupBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CPGroupBox.Controls.Add(Me.Label7)
        Me.CPGroupBox.Controls.Add(Me.CPLEBox)
        Me.CPGroupBox.Controls.Add(Me.CPMIDBox)
        Me.CPGroupBox.Controls.Add(Me.CPCLOBox)
        Me.CPGroupBox.Controls.Add(Me.CPCHIBox)
        Me.CPGroupBox.Controls.Add(Me.CPBox)
        resources.ApplyResources(Me.CPGroupBox, "CPGroupBox")
        Me.CPGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.CPGroupBox.Name = "CPGroupBox"
        Me.CPGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CPGroupBox, resources.GetString("CPGroupBox.ToolTip"))
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Name = "Label7"
        resources.ApplyResources(Me.CPLEBox, "CPLEBox")
        Me.CPLEBox.BackColor = System.Drawing.Color.Transparent
        Me.CPLEBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CPLEBox.Name = "CPLEBox"
        Me.ToolTipCP.SetToolTip(Me.CPLEBox, resources.GetString("CPLEBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.CPLEBox, resources.GetString("CPLEBox.ToolTip1"))
        Me.CPLEBox.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.CPMIDBox, "CPMIDBox")
        Me.CPMIDBox.BackColor = System.Drawing.Color.Transparent
        Me.CPMIDBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CPMIDBox.Name = "CPMIDBox"
        Me.ToolTipCP.SetToolTip(Me.CPMIDBox, resources.GetString("CPMIDBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.CPMIDBox, resources.GetString("CPMIDBox.ToolTip1"))
        Me.CPMIDBox.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.CPCLOBox, "CPCLOBox")
        Me.CPCLOBox.BackColor = System.Drawing.Color.Transparent
        Me.CPCLOBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CPCLOBox.Name = "CPCLOBox"
        Me.ToolTip1.SetToolTip(Me.CPCLOBox, resources.GetString("CPCLOBox.ToolTip"))
        Me.CPCLOBox.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.CPCHIBox, "CPCHIBox")
        Me.CPCHIBox.BackColor = System.Drawing.Color.Transparent
        Me.CPCHIBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CPCHIBox.Name = "CPCHIBox"
        Me.ToolTip1.SetToolTip(Me.CPCHIBox, resources.GetString("CPCHIBox.ToolTip"))
        Me.CPCHIBox.UseVisualStyleBackColor = False
        Me.CPBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CPBox, "CPBox")
        Me.CPBox.FormattingEnabled = True
        Me.CPBox.Items.AddRange(New Object() {resources.GetString("CPBox.Items"), resources.GetString("CPBox.Items1"), resources.GetString("CPBox.Items2"), resources.GetString("CPBox.Items3"), resources.GetString("CPBox.Items4"), resources.GetString("CPBox.Items5"), resources.GetString("CPBox.Items6"), resources.GetString("CPBox.Items7")})
        Me.CPBox.Name = "CPBox"
        Me.ToolTip1.SetToolTip(Me.CPBox, resources.GetString("CPBox.ToolTip"))
        Me.PowerGroupBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PowerGroupBox.Controls.Add(Me.PORBox)
        Me.PowerGroupBox.Controls.Add(Me.PDFNBox)
        Me.PowerGroupBox.Controls.Add(Me.PDOUTBox)
        Me.PowerGroupBox.Controls.Add(Me.PDVCOBox)
        Me.PowerGroupBox.Controls.Add(Me.PDPLLBox)
        Me.PowerGroupBox.Controls.Add(Me.PDALLBox)
        resources.ApplyResources(Me.PowerGroupBox, "PowerGroupBox")
        Me.PowerGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.PowerGroupBox.Name = "PowerGroupBox"
        Me.PowerGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PowerGroupBox, resources.GetString("PowerGroupBox.ToolTip"))
        Me.ToolTipCP.SetToolTip(Me.PowerGroupBox, resources.GetString("PowerGroupBox.ToolTip1"))
        resources.ApplyResources(Me.PORBox, "PORBox")
        Me.PORBox.BackColor = System.Drawing.Color.Transparent
        Me.PORBox.ForeColor = System.Drawing.Color.Red
        Me.PORBox.Name = "PORBox"
        Me.ToolTip1.SetToolTip(Me.PORBox, resources.GetString("PORBox.ToolTip"))
        Me.PORBox.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.PDFNBox, "PDFNBox")
        Me.PDFNBox.BackColor = System.Drawing.Color.Transparent
        Me.PDFNBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PDFNBox.Name = "PDFNBox"
        Me.ToolTip1.SetToolTip(Me.PDFNBox, resources.GetString("PDFNBox.ToolTip"))
        Me.PDFNBox.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.PDOUTBox, "PDOUTBox")
        Me.PDOUTBox.BackColor = System.Drawing.Color.Transparent
        Me.PDOUTBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PDOUTBox.Name = "PDOUTBox"
        Me.ToolTipCP.SetToolTip(Me.PDOUTBox, resources.GetString("PDOUTBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.PDOUTBox, resources.GetString("PDOUTBox.ToolTip1"))
        Me.PDOUTBox.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.PDVCOBox, "PDVCOBox")
        Me.PDVCOBox.BackColor = System.Drawing.Color.Transparent
        Me.PDVCOBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PDVCOBox.Name = "PDVCOBox"
        Me.ToolTipCP.SetToolTip(Me.PDVCOBox, resources.GetString("PDVCOBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.PDVCOBox, resources.GetString("PDVCOBox.ToolTip1"))
        Me.PDVCOBox.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.PDPLLBox, "PDPLLBox")
        Me.PDPLLBox.BackColor = System.Drawing.Color.Transparent
        Me.PDPLLBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PDPLLBox.Name = "PDPLLBox"
        Me.ToolTipCP.SetToolTip(Me.PDPLLBox, resources.GetString("PDPLLBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.PDPLLBox, resources.GetString("PDPLLBox.ToolTip1"))
        Me.PDPLLBox.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.PDALLBox, "PDALLBox")
        Me.PDALLBox.BackColor = System.Drawing.Color.Transparent
        Me.PDALLBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PDALLBox.Name = "PDALLBox"
        Me.ToolTipCP.SetToolTip(Me.PDALLBox, resources.GetString("PDALLBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.PDALLBox, resources.GetString("PDALLBox.ToolTip1"))
        Me.PDALLBox.UseVisualStyleBackColor = False
        Me.StatusGroupBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StatusGroupBox.Controls.Add(Me.x3Box)
        Me.StatusGroupBox.Controls.Add(Me.ALCLOBox)
        Me.StatusGroupBox.Controls.Add(Me.x4Box)
        Me.StatusGroupBox.Controls.Add(Me.ALCHIBox)
        Me.StatusGroupBox.Controls.Add(Me.x0Box)
        Me.StatusGroupBox.Controls.Add(Me.TLOBox)
        Me.StatusGroupBox.Controls.Add(Me.x1Box)
        Me.StatusGroupBox.Controls.Add(Me.THIBox)
        Me.StatusGroupBox.Controls.Add(Me.x2Box)
        Me.StatusGroupBox.Controls.Add(Me.x5Box)
        Me.StatusGroupBox.Controls.Add(Me.LOCKBox)
        Me.StatusGroupBox.Controls.Add(Me.UNLOCKBox)
        resources.ApplyResources(Me.StatusGroupBox, "StatusGroupBox")
        Me.StatusGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.StatusGroupBox.Name = "StatusGroupBox"
        Me.StatusGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.StatusGroupBox, resources.GetString("StatusGroupBox.ToolTip"))
        resources.ApplyResources(Me.x3Box, "x3Box")
        Me.x3Box.BackColor = System.Drawing.Color.Transparent
        Me.x3Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.x3Box.Name = "x3Box"
        Me.ToolTip1.SetToolTip(Me.x3Box, resources.GetString("x3Box.ToolTip"))
        Me.x3Box.UseVisualStyleBackColor = False
        Me.ALCLOBox.AutoCheck = False
        resources.ApplyResources(Me.ALCLOBox, "ALCLOBox")
        Me.ALCLOBox.BackColor = System.Drawing.Color.Transparent
        Me.ALCLOBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ALCLOBox.Name = "ALCLOBox"
        Me.ALCLOBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ALCLOBox, resources.GetString("ALCLOBox.ToolTip"))
        Me.ALCLOBox.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.x4Box, "x4Box")
        Me.x4Box.BackColor = System.Drawing.Color.Transparent
        Me.x4Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.x4Box.Name = "x4Box"
        Me.ToolTip1.SetToolTip(Me.x4Box, resources.GetString("x4Box.ToolTip"))
        Me.x4Box.UseVisualStyleBackColor = False
        Me.ALCHIBox.AutoCheck = False
        resources.ApplyResources(Me.ALCHIBox, "ALCHIBox")
        Me.ALCHIBox.BackColor = System.Drawing.Color.Transparent
        Me.ALCHIBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ALCHIBox.Name = "ALCHIBox"
        Me.ALCHIBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ALCHIBox, resources.GetString("ALCHIBox.ToolTip"))
        Me.ALCHIBox.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.x0Box, "x0Box")
        Me.x0Box.BackColor = System.Drawing.Color.Transparent
        Me.x0Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.x0Box.Name = "x0Box"
        Me.ToolTip1.SetToolTip(Me.x0Box, resources.GetString("x0Box.ToolTip"))
        Me.x0Box.UseVisualStyleBackColor = False
        Me.TLOBox.AutoCheck = False
        resources.ApplyResources(Me.TLOBox, "TLOBox")
        Me.TLOBox.BackColor = System.Drawing.Color.Transparent
        Me.TLOBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TLOBox.Name = "TLOBox"
        Me.TLOBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TLOBox, resources.GetString("TLOBox.ToolTip"))
        Me.TLOBox.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.x1Box, "x1Box")
        Me.x1Box.BackColor = System.Drawing.Color.Transparent
        Me.x1Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.x1Box.Name = "x1Box"
        Me.ToolTip1.SetToolTip(Me.x1Box, resources.GetString("x1Box.ToolTip"))
        Me.x1Box.UseVisualStyleBackColor = False
        Me.THIBox.AutoCheck = False
        resources.ApplyResources(Me.THIBox, "THIBox")
        Me.THIBox.BackColor = System.Drawing.Color.Transparent
        Me.THIBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.THIBox.Name = "THIBox"
        Me.THIBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.THIBox, resources.GetString("THIBox.ToolTip"))
        Me.THIBox.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.x2Box, "x2Box")
        Me.x2Box.BackColor = System.Drawing.Color.Transparent
        Me.x2Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.x2Box.Name = "x2Box"
        Me.ToolTip1.SetToolTip(Me.x2Box, resources.GetString("x2Box.ToolTip"))
        Me.x2Box.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.x5Box, "x5Box")
        Me.x5Box.BackColor = System.Drawing.Color.Transparent
        Me.x5Box.ForeColor = System.Drawing.SystemColors.ControlText
        Me.x5Box.Name = "x5Box"
        Me.ToolTip1.SetToolTip(Me.x5Box, resources.GetString("x5Box.ToolTip"))
        Me.x5Box.UseVisualStyleBackColor = False
        Me.LOCKBox.AutoCheck = False
        resources.ApplyResources(Me.LOCKBox, "LOCKBox")
        Me.LOCKBox.BackColor = System.Drawing.Color.Transparent
        Me.LOCKBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LOCKBox.Name = "LOCKBox"
        Me.LOCKBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.LOCKBox, resources.GetString("LOCKBox.ToolTip"))
        Me.LOCKBox.UseVisualStyleBackColor = False
        Me.UNLOCKBox.AutoCheck = False
        resources.ApplyResources(Me.UNLOCKBox, "UNLOCKBox")
        Me.UNLOCKBox.BackColor = System.Drawing.Color.Transparent
        Me.UNLOCKBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UNLOCKBox.Name = "UNLOCKBox"
        Me.UNLOCKBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.UNLOCKBox, resources.GetString("UNLOCKBox.ToolTip"))
        Me.UNLOCKBox.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.RTextBox, "RTextBox")
        Me.RTextBox.Name = "RTextBox"
        Me.ToolTip1.SetToolTip(Me.RTextBox, resources.GetString("RTextBox.ToolTip"))
        Me.NCalcTextBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.NCalcTextBox, "NCalcTextBox")
        Me.NCalcTextBox.Name = "NCalcTextBox"
        Me.NCalcTextBox.ReadOnly = True
        Me.NCalcTextBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.NCalcTextBox, resources.GetString("NCalcTextBox.ToolTip"))
        resources.ApplyResources(Me.NUMTextBox, "NUMTextBox")
        Me.NUMTextBox.Name = "NUMTextBox"
        Me.ToolTip1.SetToolTip(Me.NUMTextBox, resources.GetString("NUMTextBox.ToolTip"))
        resources.ApplyResources(Me.NTextBox, "NTextBox")
        Me.NTextBox.Name = "NTextBox"
        Me.ToolTip1.SetToolTip(Me.NTextBox, resources.GetString("NTextBox.ToolTip"))
        Me.VCOTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.VCOTextBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.VCOTextBox, "VCOTextBox")
        Me.VCOTextBox.Name = "VCOTextBox"
        Me.VCOTextBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.VCOTextBox, resources.GetString("VCOTextBox.ToolTip"))
        resources.ApplyResources(Me.RefTextBox, "RefTextBox")
        Me.RefTextBox.Name = "RefTextBox"
        Me.ToolTip1.SetToolTip(Me.RefTextBox, resources.GetString("RefTextBox.ToolTip"))
        Me.PFDGroupBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PFDGroupBox.Controls.Add(Me.CPRSTBox)
        Me.PFDGroupBox.Controls.Add(Me.CPWIDEBox)
        Me.PFDGroupBox.Controls.Add(Me.CPINVBox)
        resources.ApplyResources(Me.PFDGroupBox, "PFDGroupBox")
        Me.PFDGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.PFDGroupBox.Name = "PFDGroupBox"
        Me.PFDGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PFDGroupBox, resources.GetString("PFDGroupBox.ToolTip"))
        resources.ApplyResources(Me.CPRSTBox, "CPRSTBox")
        Me.CPRSTBox.BackColor = System.Drawing.Color.Transparent
        Me.CPRSTBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CPRSTBox.Name = "CPRSTBox"
        Me.ToolTipCP.SetToolTip(Me.CPRSTBox, resources.GetString("CPRSTBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.CPRSTBox, resources.GetString("CPRSTBox.ToolTip1"))
        Me.CPRSTBox.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.CPWIDEBox, "CPWIDEBox")
        Me.CPWIDEBox.BackColor = System.Drawing.Color.Transparent
        Me.CPWIDEBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CPWIDEBox.Name = "CPWIDEBox"
        Me.ToolTip1.SetToolTip(Me.CPWIDEBox, resources.GetString("CPWIDEBox.ToolTip"))
        Me.CPWIDEBox.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.CPINVBox, "CPINVBox")
        Me.CPINVBox.BackColor = System.Drawing.Color.Transparent
        Me.CPINVBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CPINVBox.Name = "CPINVBox"
        Me.ToolTip1.SetToolTip(Me.CPINVBox, resources.GetString("CPINVBox.ToolTip"))
        Me.CPINVBox.UseVisualStyleBackColor = False
        Me.RefGroupBox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RefGroupBox.Controls.Add(Me.FILTBox)
        Me.RefGroupBox.Controls.Add(Me.BSTBox)
        Me.RefGroupBox.Controls.Add(Me.Label3)
        resources.ApplyResources(Me.RefGroupBox, "RefGroupBox")
        Me.RefGroupBox.ForeColor = System.Drawing.Color.Maroon
        Me.RefGroupBox.Name = "RefGroupBox"
        Me.RefGroupBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.RefGroupBox, resources.GetString("RefGroupBox.ToolTip"))
        Me.FILTBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.FILTBox, "FILTBox")
        Me.FILTBox.FormattingEnabled = True
        Me.FILTBox.Items.AddRange(New Object() {resources.GetString("FILTBox.Items"), resources.GetString("FILTBox.Items1"), resources.GetString("FILTBox.Items2"), resources.GetString("FILTBox.Items3")})
        Me.FILTBox.Name = "FILTBox"
        Me.ToolTip1.SetToolTip(Me.FILTBox, resources.GetString("FILTBox.ToolTip"))
        resources.ApplyResources(Me.BSTBox, "BSTBox")
        Me.BSTBox.BackColor = System.Drawing.Color.Transparent
        Me.BSTBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BSTBox.Name = "BSTBox"
        Me.ToolTip1.SetToolTip(Me.BSTBox, resources.GetString("BSTBox.ToolTip"))
        Me.BSTBox.UseVisualStyleBackColor = False
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Name = "Label3"
        Me.LoopTabPage.BackColor = System.Drawing.SystemColors.Window
        Me.LoopTabPage.BackgroundImage = My.Resources.Resources.filters_background3
        resources.ApplyResources(Me.LoopTabPage, "LoopTabPage")
        Me.LoopTabPage.Controls.Add(Me.GroupBox17)
        Me.LoopTabPage.Controls.Add(Me.LoopDesignSimTab)
        Me.LoopTabPage.Name = "LoopTabPage"
        Me.LoopTabPage.UseVisualStyleBackColor = True
        Me.GroupBox17.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox17.Controls.Add(Me.FiltValsTextBox)
        Me.GroupBox17.Controls.Add(Me.FilterType4Button)
        Me.GroupBox17.Controls.Add(Me.FilterType3Button)
        Me.GroupBox17.Controls.Add(Me.FilterType1Button)
        Me.GroupBox17.Controls.Add(Me.FilterType2Button)
        resources.ApplyResources(Me.GroupBox17, "GroupBox17")
        Me.GroupBox17.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.TabStop = False
        Me.FiltValsTextBox.AcceptsTab = True
        Me.FiltValsTextBox.BackColor = System.Drawing.Color.White
        Me.FiltValsTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FiltValsTextBox.DetectUrls = False
        resources.ApplyResources(Me.FiltValsTextBox, "FiltValsTextBox")
        Me.FiltValsTextBox.Name = "FiltValsTextBox"
        Me.FiltValsTextBox.ReadOnly = True
        Me.FiltValsTextBox.TabStop = False
        resources.ApplyResources(Me.FilterType4Button, "FilterType4Button")
        Me.FilterType4Button.BackColor = System.Drawing.Color.Transparent
        Me.FilterType4Button.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.FilterType4Button.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FilterType4Button.Name = "FilterType4Button"
        Me.FilterType4Button.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.FilterType3Button, "FilterType3Button")
        Me.FilterType3Button.BackColor = System.Drawing.Color.Transparent
        Me.FilterType3Button.Checked = True
        Me.FilterType3Button.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.FilterType3Button.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FilterType3Button.Name = "FilterType3Button"
        Me.FilterType3Button.TabStop = True
        Me.FilterType3Button.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.FilterType1Button, "FilterType1Button")
        Me.FilterType1Button.BackColor = System.Drawing.Color.Transparent
        Me.FilterType1Button.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.FilterType1Button.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FilterType1Button.Name = "FilterType1Button"
        Me.FilterType1Button.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.FilterType2Button, "FilterType2Button")
        Me.FilterType2Button.BackColor = System.Drawing.Color.Transparent
        Me.FilterType2Button.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.FilterType2Button.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FilterType2Button.Name = "FilterType2Button"
        Me.FilterType2Button.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.LoopDesignSimTab, "LoopDesignSimTab")
        Me.LoopDesignSimTab.Controls.Add(Me.DesignTabPage)
        Me.LoopDesignSimTab.Controls.Add(Me.SimTabPage)
        Me.LoopDesignSimTab.HotTrack = True
        Me.LoopDesignSimTab.Name = "LoopDesignSimTab"
        Me.LoopDesignSimTab.SelectedIndex = 0
        Me.LoopDesignSimTab.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.DesignTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.DesignTabPage, "DesignTabPage")
        Me.DesignTabPage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DesignTabPage.Controls.Add(Me.GroupBox1)
        Me.DesignTabPage.Controls.Add(Me.DesignTabControl)
        Me.DesignTabPage.Controls.Add(Me.GroupBox2)
        Me.DesignTabPage.Controls.Add(Me.GroupBox3)
        Me.DesignTabPage.Name = "DesignTabPage"
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label106)
        Me.GroupBox1.Controls.Add(Me.FvcoCalcBox)
        Me.GroupBox1.Controls.Add(Me.Label76)
        Me.GroupBox1.Controls.Add(Me.Label105)
        Me.GroupBox1.Controls.Add(Me.Label77)
        Me.GroupBox1.Controls.Add(Me.CalcFreqUpdateButton)
        Me.GroupBox1.Controls.Add(Me.OSRCalcBox)
        Me.GroupBox1.Controls.Add(Me.TcalCalcLabel)
        Me.GroupBox1.Controls.Add(Me.FcalCalcLabel)
        Me.GroupBox1.Controls.Add(Me.TcalCalcUnitsLabel)
        Me.GroupBox1.Controls.Add(Me.FcalCalcUnitsLabel)
        Me.GroupBox1.Controls.Add(Me.TcalCalcBox)
        Me.GroupBox1.Controls.Add(Me.FcalCalcBox)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label89)
        Me.GroupBox1.Controls.Add(Me.Label104)
        Me.GroupBox1.Controls.Add(Me.Label96)
        Me.GroupBox1.Controls.Add(Me.Label71)
        Me.GroupBox1.Controls.Add(Me.FpfdCalcBox)
        Me.GroupBox1.Controls.Add(Me.FstepErrppmDsgnLabel)
        Me.GroupBox1.Controls.Add(Me.FstepErrDsgnLabel)
        Me.GroupBox1.Controls.Add(Me.Label95)
        Me.GroupBox1.Controls.Add(Me.FstepDsgnLabel)
        Me.GroupBox1.Controls.Add(Me.FpfdDsgnLabel)
        Me.GroupBox1.Controls.Add(Me.BWDsgnLabel)
        Me.GroupBox1.Controls.Add(Me.FstepErrppmCalcBox)
        Me.GroupBox1.Controls.Add(Me.FstepErrCalcBox)
        Me.GroupBox1.Controls.Add(Me.NUMstepCalcBox)
        Me.GroupBox1.Controls.Add(Me.FstepCalcBox)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.BWCalcBox)
        Me.GroupBox1.Controls.Add(Me.FrfCalcBox)
        Me.GroupBox1.Controls.Add(Me.Label70)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label106.Name = "Label106"
        Me.FvcoCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.FvcoCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FvcoCalcBox, "FvcoCalcBox")
        Me.FvcoCalcBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FvcoCalcBox.Name = "FvcoCalcBox"
        Me.FvcoCalcBox.ReadOnly = True
        Me.FvcoCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FvcoCalcBox, resources.GetString("FvcoCalcBox.ToolTip"))
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label76.Name = "Label76"
        resources.ApplyResources(Me.Label105, "Label105")
        Me.Label105.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label105.Name = "Label105"
        Me.Label77.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.Name = "Label77"
        Me.CalcFreqUpdateButton.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.CalcFreqUpdateButton, "CalcFreqUpdateButton")
        Me.CalcFreqUpdateButton.Name = "CalcFreqUpdateButton"
        Me.ToolTip1.SetToolTip(Me.CalcFreqUpdateButton, resources.GetString("CalcFreqUpdateButton.ToolTip"))
        Me.CalcFreqUpdateButton.UseVisualStyleBackColor = True
        Me.OSRCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.OSRCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.OSRCalcBox, "OSRCalcBox")
        Me.OSRCalcBox.Name = "OSRCalcBox"
        Me.OSRCalcBox.ReadOnly = True
        Me.OSRCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.OSRCalcBox, resources.GetString("OSRCalcBox.ToolTip"))
        Me.TcalCalcLabel.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.TcalCalcLabel, "TcalCalcLabel")
        Me.TcalCalcLabel.Name = "TcalCalcLabel"
        Me.FcalCalcLabel.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.FcalCalcLabel, "FcalCalcLabel")
        Me.FcalCalcLabel.Name = "FcalCalcLabel"
        resources.ApplyResources(Me.TcalCalcUnitsLabel, "TcalCalcUnitsLabel")
        Me.TcalCalcUnitsLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TcalCalcUnitsLabel.Name = "TcalCalcUnitsLabel"
        resources.ApplyResources(Me.FcalCalcUnitsLabel, "FcalCalcUnitsLabel")
        Me.FcalCalcUnitsLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FcalCalcUnitsLabel.Name = "FcalCalcUnitsLabel"
        Me.TcalCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.TcalCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TcalCalcBox, "TcalCalcBox")
        Me.TcalCalcBox.Name = "TcalCalcBox"
        Me.TcalCalcBox.ReadOnly = True
        Me.TcalCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TcalCalcBox, resources.GetString("TcalCalcBox.ToolTip"))
        Me.FcalCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.FcalCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FcalCalcBox, "FcalCalcBox")
        Me.FcalCalcBox.Name = "FcalCalcBox"
        Me.FcalCalcBox.ReadOnly = True
        Me.FcalCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FcalCalcBox, resources.GetString("FcalCalcBox.ToolTip"))
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Name = "Label24"
        Me.Label89.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.Name = "Label89"
        Me.Label104.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label104, "Label104")
        Me.Label104.Name = "Label104"
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.Name = "Label96"
        Me.Label71.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.Name = "Label71"
        Me.FpfdCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.FpfdCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FpfdCalcBox, "FpfdCalcBox")
        Me.FpfdCalcBox.Name = "FpfdCalcBox"
        Me.FpfdCalcBox.ReadOnly = True
        Me.FpfdCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FpfdCalcBox, resources.GetString("FpfdCalcBox.ToolTip"))
        resources.ApplyResources(Me.FstepErrppmDsgnLabel, "FstepErrppmDsgnLabel")
        Me.FstepErrppmDsgnLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FstepErrppmDsgnLabel.Name = "FstepErrppmDsgnLabel"
        resources.ApplyResources(Me.FstepErrDsgnLabel, "FstepErrDsgnLabel")
        Me.FstepErrDsgnLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FstepErrDsgnLabel.Name = "FstepErrDsgnLabel"
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label95.Name = "Label95"
        resources.ApplyResources(Me.FstepDsgnLabel, "FstepDsgnLabel")
        Me.FstepDsgnLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FstepDsgnLabel.Name = "FstepDsgnLabel"
        resources.ApplyResources(Me.FpfdDsgnLabel, "FpfdDsgnLabel")
        Me.FpfdDsgnLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FpfdDsgnLabel.Name = "FpfdDsgnLabel"
        resources.ApplyResources(Me.BWDsgnLabel, "BWDsgnLabel")
        Me.BWDsgnLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BWDsgnLabel.Name = "BWDsgnLabel"
        Me.FstepErrppmCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.FstepErrppmCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FstepErrppmCalcBox, "FstepErrppmCalcBox")
        Me.FstepErrppmCalcBox.Name = "FstepErrppmCalcBox"
        Me.FstepErrppmCalcBox.ReadOnly = True
        Me.FstepErrppmCalcBox.TabStop = False
        Me.FstepErrCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.FstepErrCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FstepErrCalcBox, "FstepErrCalcBox")
        Me.FstepErrCalcBox.Name = "FstepErrCalcBox"
        Me.FstepErrCalcBox.ReadOnly = True
        Me.FstepErrCalcBox.TabStop = False
        Me.NUMstepCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.NUMstepCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.NUMstepCalcBox, "NUMstepCalcBox")
        Me.NUMstepCalcBox.Name = "NUMstepCalcBox"
        Me.NUMstepCalcBox.ReadOnly = True
        Me.NUMstepCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.NUMstepCalcBox, resources.GetString("NUMstepCalcBox.ToolTip"))
        Me.FstepCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.FstepCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FstepCalcBox, "FstepCalcBox")
        Me.FstepCalcBox.Name = "FstepCalcBox"
        Me.FstepCalcBox.ReadOnly = True
        Me.FstepCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FstepCalcBox, resources.GetString("FstepCalcBox.ToolTip"))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        Me.BWCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.BWCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BWCalcBox, "BWCalcBox")
        Me.BWCalcBox.Name = "BWCalcBox"
        Me.BWCalcBox.ReadOnly = True
        Me.BWCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BWCalcBox, resources.GetString("BWCalcBox.ToolTip"))
        Me.FrfCalcBox.BackColor = System.Drawing.SystemColors.Control
        Me.FrfCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.FrfCalcBox, "FrfCalcBox")
        Me.FrfCalcBox.Name = "FrfCalcBox"
        Me.FrfCalcBox.ReadOnly = True
        Me.FrfCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FrfCalcBox, resources.GetString("FrfCalcBox.ToolTip"))
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label70.Name = "Label70"
        Me.DesignTabControl.Controls.Add(Me.FreqTabPage)
        Me.DesignTabControl.Controls.Add(Me.RefTabPage)
        Me.DesignTabControl.Controls.Add(Me.VCOParamsTabPage)
        Me.DesignTabControl.Controls.Add(Me.VCOLmTabPage)
        Me.DesignTabControl.HotTrack = True
        resources.ApplyResources(Me.DesignTabControl, "DesignTabControl")
        Me.DesignTabControl.Multiline = True
        Me.DesignTabControl.Name = "DesignTabControl"
        Me.DesignTabControl.SelectedIndex = 0
        Me.DesignTabControl.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.DesignTabControl.TabStop = False
        Me.ToolTip1.SetToolTip(Me.DesignTabControl, resources.GetString("DesignTabControl.ToolTip"))
        Me.FreqTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FreqTabPage.Controls.Add(Me.GroupBox19)
        Me.FreqTabPage.Controls.Add(Me.GroupBox6)
        Me.FreqTabPage.Controls.Add(Me.FrefDsgnBox)
        Me.FreqTabPage.Controls.Add(Me.Label16)
        Me.FreqTabPage.Controls.Add(Me.Label15)
        resources.ApplyResources(Me.FreqTabPage, "FreqTabPage")
        Me.FreqTabPage.Name = "FreqTabPage"
        Me.ToolTip1.SetToolTip(Me.FreqTabPage, resources.GetString("FreqTabPage.ToolTip"))
        Me.GroupBox19.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox19.Controls.Add(Me.BWfracnListView)
        Me.GroupBox19.Controls.Add(Me.Label135)
        Me.GroupBox19.Controls.Add(Me.BWNoiseDsgnBox)
        Me.GroupBox19.Controls.Add(Me.Label136)
        Me.GroupBox19.Controls.Add(Me.Label134)
        Me.GroupBox19.Controls.Add(Me.DesignAllFiltsButton)
        resources.ApplyResources(Me.GroupBox19, "GroupBox19")
        Me.GroupBox19.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.TabStop = False
        resources.ApplyResources(Me.BWfracnListView, "BWfracnListView")
        Me.BWfracnListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader0, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.BWfracnListView.FullRowSelect = True
        Me.BWfracnListView.GridLines = True
        Me.BWfracnListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.BWfracnListView.HideSelection = False
        Me.BWfracnListView.Items.AddRange(New System.Windows.Forms.ListViewItem() {CType(resources.GetObject("BWfracnListView.Items"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("BWfracnListView.Items1"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("BWfracnListView.Items2"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("BWfracnListView.Items3"), System.Windows.Forms.ListViewItem)})
        Me.BWfracnListView.MultiSelect = False
        Me.BWfracnListView.Name = "BWfracnListView"
        Me.BWfracnListView.Scrollable = False
        Me.BWfracnListView.ShowGroups = False
        Me.BWfracnListView.TileSize = New System.Drawing.Size(40, 26)
        Me.ToolTip1.SetToolTip(Me.BWfracnListView, resources.GetString("BWfracnListView.ToolTip"))
        Me.BWfracnListView.UseCompatibleStateImageBehavior = False
        Me.BWfracnListView.View = System.Windows.Forms.View.Details
        resources.ApplyResources(Me.ColumnHeader0, "ColumnHeader0")
        resources.ApplyResources(Me.ColumnHeader1, "ColumnHeader1")
        resources.ApplyResources(Me.ColumnHeader2, "ColumnHeader2")
        resources.ApplyResources(Me.ColumnHeader3, "ColumnHeader3")
        resources.ApplyResources(Me.Label135, "Label135")
        Me.Label135.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label135.Name = "Label135"
        Me.ToolTip1.SetToolTip(Me.Label135, resources.GetString("Label135.ToolTip"))
        Me.BWNoiseDsgnBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BWNoiseDsgnBox, "BWNoiseDsgnBox")
        Me.BWNoiseDsgnBox.Name = "BWNoiseDsgnBox"
        Me.BWNoiseDsgnBox.ReadOnly = True
        Me.BWNoiseDsgnBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BWNoiseDsgnBox, resources.GetString("BWNoiseDsgnBox.ToolTip"))
        resources.ApplyResources(Me.Label136, "Label136")
        Me.Label136.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label136.Name = "Label136"
        Me.ToolTip1.SetToolTip(Me.Label136, resources.GetString("Label136.ToolTip"))
        resources.ApplyResources(Me.Label134, "Label134")
        Me.Label134.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label134.Name = "Label134"
        Me.ToolTip1.SetToolTip(Me.Label134, resources.GetString("Label134.ToolTip"))
        Me.DesignAllFiltsButton.BackColor = System.Drawing.Color.Transparent
        Me.DesignAllFiltsButton.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.DesignAllFiltsButton, "DesignAllFiltsButton")
        Me.DesignAllFiltsButton.Name = "DesignAllFiltsButton"
        Me.ToolTip1.SetToolTip(Me.DesignAllFiltsButton, resources.GetString("DesignAllFiltsButton.ToolTip"))
        Me.DesignAllFiltsButton.UseVisualStyleBackColor = False
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.Label75)
    End Sub
End Class
