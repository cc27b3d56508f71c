Partial Class Form48
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form48))
        resources.ApplyResources(Me.setFileMsgTextBox, "setFileMsgTextBox")
        Me.setFileMsgTextBox.Name = "setFileMsgTextBox"
        Me.GroupBox11.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox11.Controls.Add(Me.ClockTstButton)
        Me.GroupBox11.Controls.Add(Me.AgainTstButton)
        Me.GroupBox11.Controls.Add(Me.WriteTstButton)
        Me.GroupBox11.Controls.Add(Me.ShiftIOTstButton)
        Me.GroupBox11.Controls.Add(Me.UnlockTstButton)
        Me.GroupBox11.Controls.Add(Me.Label90)
        Me.GroupBox11.Controls.Add(Me.Label94)
        Me.GroupBox11.Controls.Add(Me.Label120)
        Me.GroupBox11.Controls.Add(Me.Label119)
        Me.GroupBox11.Controls.Add(Me.Label118)
        Me.GroupBox11.Controls.Add(Me.Label117)
        Me.GroupBox11.Controls.Add(Me.Label116)
        Me.GroupBox11.Controls.Add(Me.Label115)
        Me.GroupBox11.Controls.Add(Me.Label114)
        Me.GroupBox11.Controls.Add(Me.Label113)
        Me.GroupBox11.Controls.Add(Me.Label112)
        Me.GroupBox11.Controls.Add(Me.Label103)
        Me.GroupBox11.Controls.Add(Me.Label93)
        Me.GroupBox11.Controls.Add(Me.Label92)
        Me.GroupBox11.Controls.Add(Me.Label91)
        Me.GroupBox11.Controls.Add(Me.Label88)
        Me.GroupBox11.Controls.Add(Me.PORFNBox)
        Me.GroupBox11.Controls.Add(Me.TstClkByteBox)
        Me.GroupBox11.Controls.Add(Me.lfsrTstBox)
        Me.GroupBox11.Controls.Add(Me.kiTstBox)
        Me.GroupBox11.Controls.Add(Me.x1TstBox)
        Me.GroupBox11.Controls.Add(Me.x2TstBox)
        Me.GroupBox11.Controls.Add(Me.x3TstBox)
        Me.GroupBox11.Controls.Add(Me.yTstBox)
        Me.GroupBox11.Controls.Add(Me.TstClkCountBox)
        Me.GroupBox11.Controls.Add(Me.SDMscanTstBox)
        Me.GroupBox11.Controls.Add(Me.TextBox23)
        Me.GroupBox11.Controls.Add(Me.TextBox19)
        Me.GroupBox11.Controls.Add(Me.NTstBox)
        Me.GroupBox11.Controls.Add(Me.TextBox15)
        Me.GroupBox11.Controls.Add(Me.TextBox11)
        Me.GroupBox11.Controls.Add(Me.TextBox9)
        Me.GroupBox11.Controls.Add(Me.TextBox6)
        Me.GroupBox11.Controls.Add(Me.HALTFNBox)
        Me.GroupBox11.Controls.Add(Me.TextBox4)
        resources.ApplyResources(Me.GroupBox11, "GroupBox11")
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.TabStop = False
        resources.ApplyResources(Me.ClockTstButton, "ClockTstButton")
        Me.ClockTstButton.Name = "ClockTstButton"
        Me.ClockTstButton.TabStop = False
        Me.ClockTstButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.AgainTstButton, "AgainTstButton")
        Me.AgainTstButton.Name = "AgainTstButton"
        Me.AgainTstButton.TabStop = False
        Me.AgainTstButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.WriteTstButton, "WriteTstButton")
        Me.WriteTstButton.Name = "WriteTstButton"
        Me.WriteTstButton.TabStop = False
        Me.WriteTstButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.ShiftIOTstButton, "ShiftIOTstButton")
        Me.ShiftIOTstButton.Name = "ShiftIOTstButton"
        Me.ShiftIOTstButton.TabStop = False
        Me.ShiftIOTstButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.UnlockTstButton, "UnlockTstButton")
        Me.UnlockTstButton.Name = "UnlockTstButton"
        Me.UnlockTstButton.TabStop = False
        Me.UnlockTstButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.Name = "Label90"
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.Name = "Label94"
        resources.ApplyResources(Me.Label120, "Label120")
        Me.Label120.Name = "Label120"
        resources.ApplyResources(Me.Label119, "Label119")
        Me.Label119.Name = "Label119"
        resources.ApplyResources(Me.Label118, "Label118")
        Me.Label118.Name = "Label118"
        resources.ApplyResources(Me.Label117, "Label117")
        Me.Label117.Name = "Label117"
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.Name = "Label116"
        resources.ApplyResources(Me.Label115, "Label115")
        Me.Label115.Name = "Label115"
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.Name = "Label114"
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.Name = "Label113"
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.Name = "Label112"
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.Name = "Label103"
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.Name = "Label93"
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.Name = "Label92"
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.Name = "Label91"
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.Name = "Label88"
        resources.ApplyResources(Me.PORFNBox, "PORFNBox")
        Me.PORFNBox.BackColor = System.Drawing.Color.Transparent
        Me.PORFNBox.Name = "PORFNBox"
        Me.PORFNBox.TabStop = False
        Me.PORFNBox.UseVisualStyleBackColor = False
        resources.ApplyResources(Me.TstClkByteBox, "TstClkByteBox")
        Me.TstClkByteBox.Name = "TstClkByteBox"
        resources.ApplyResources(Me.lfsrTstBox, "lfsrTstBox")
        Me.lfsrTstBox.Name = "lfsrTstBox"
        Me.ToolTip1.SetToolTip(Me.lfsrTstBox, resources.GetString("lfsrTstBox.ToolTip"))
        resources.ApplyResources(Me.kiTstBox, "kiTstBox")
        Me.kiTstBox.Name = "kiTstBox"
        Me.ToolTip1.SetToolTip(Me.kiTstBox, resources.GetString("kiTstBox.ToolTip"))
        resources.ApplyResources(Me.x1TstBox, "x1TstBox")
        Me.x1TstBox.Name = "x1TstBox"
        Me.ToolTip1.SetToolTip(Me.x1TstBox, resources.GetString("x1TstBox.ToolTip"))
        resources.ApplyResources(Me.x2TstBox, "x2TstBox")
        Me.x2TstBox.Name = "x2TstBox"
        Me.ToolTip1.SetToolTip(Me.x2TstBox, resources.GetString("x2TstBox.ToolTip"))
        resources.ApplyResources(Me.x3TstBox, "x3TstBox")
        Me.x3TstBox.Name = "x3TstBox"
        Me.x3TstBox.ShortcutsEnabled = False
        Me.ToolTip1.SetToolTip(Me.x3TstBox, resources.GetString("x3TstBox.ToolTip"))
        resources.ApplyResources(Me.yTstBox, "yTstBox")
        Me.yTstBox.Name = "yTstBox"
        Me.ToolTip1.SetToolTip(Me.yTstBox, resources.GetString("yTstBox.ToolTip"))
        Me.TstClkCountBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TstClkCountBox, "TstClkCountBox")
        Me.TstClkCountBox.Name = "TstClkCountBox"
        Me.TstClkCountBox.ReadOnly = True
        Me.TstClkCountBox.TabStop = False
        Me.SDMscanTstBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.SDMscanTstBox, "SDMscanTstBox")
        Me.SDMscanTstBox.Name = "SDMscanTstBox"
        Me.SDMscanTstBox.ReadOnly = True
        Me.SDMscanTstBox.TabStop = False
        Me.TextBox23.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox23, "TextBox23")
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.ReadOnly = True
        Me.TextBox23.TabStop = False
        Me.TextBox19.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox19, "TextBox19")
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.ReadOnly = True
        Me.TextBox19.TabStop = False
        resources.ApplyResources(Me.NTstBox, "NTstBox")
        Me.NTstBox.Name = "NTstBox"
        Me.ToolTip1.SetToolTip(Me.NTstBox, resources.GetString("NTstBox.ToolTip"))
        Me.TextBox15.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox15, "TextBox15")
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.TabStop = False
        Me.TextBox11.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox11, "TextBox11")
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.TabStop = False
        Me.TextBox9.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox9, "TextBox9")
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.TabStop = False
        Me.TextBox6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox6, "TextBox6")
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.TabStop = False
        resources.ApplyResources(Me.HALTFNBox, "HALTFNBox")
        Me.HALTFNBox.BackColor = System.Drawing.Color.Transparent
        Me.HALTFNBox.Name = "HALTFNBox"
        Me.HALTFNBox.TabStop = False
        Me.HALTFNBox.UseVisualStyleBackColor = False
        Me.TextBox4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox4, "TextBox4")
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Name = "Label2"
        '
        'GroupBox18
        '
        Me.GroupBox18.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox18.Controls.Add(Me.LmNormFracBox)
        Me.GroupBox18.Controls.Add(Me.Label140)
        Me.GroupBox18.Controls.Add(Me.OD6Box)
        Me.GroupBox18.Controls.Add(Me.Label141)
        Me.GroupBox18.Controls.Add(Me.OD5Box)
        Me.GroupBox18.Controls.Add(Me.OD4Box)
        Me.GroupBox18.Controls.Add(Me.OD3Box)
        Me.GroupBox18.Controls.Add(Me.OD2Box)
        Me.GroupBox18.Controls.Add(Me.Label121)
        Me.GroupBox18.Controls.Add(Me.OD1Box)
        Me.GroupBox18.Controls.Add(Me.Label122)
        Me.GroupBox18.Controls.Add(Me.Label123)
        Me.GroupBox18.Controls.Add(Me.Label124)
        Me.GroupBox18.Controls.Add(Me.Label125)
        Me.GroupBox18.Controls.Add(Me.Label126)
        Me.GroupBox18.Controls.Add(Me.Label127)
        Me.GroupBox18.Controls.Add(Me.Label128)
        Me.GroupBox18.Controls.Add(Me.Label129)
        Me.GroupBox18.Controls.Add(Me.Label130)
        Me.GroupBox18.Controls.Add(Me.Label131)
        Me.GroupBox18.Controls.Add(Me.Label132)
        Me.GroupBox18.Controls.Add(Me.LmNorm1fBox)
        Me.GroupBox18.Controls.Add(Me.LmNormBox)
        Me.GroupBox18.Controls.Add(Me.Label146)
        Me.GroupBox18.Controls.Add(Me.Qfilt4Box)
        Me.GroupBox18.Controls.Add(Me.Label137)
        Me.GroupBox18.Controls.Add(Me.Label74)
        Me.GroupBox18.Controls.Add(Me.Label79)
        Me.GroupBox18.Controls.Add(Me.Label111)
        Me.GroupBox18.Controls.Add(Me.R1factExpertBox)
        Me.GroupBox18.Controls.Add(Me.Label110)
        Me.GroupBox18.Controls.Add(Me.P2factExpertBox)
        Me.GroupBox18.Controls.Add(Me.Label109)
        Me.GroupBox18.Controls.Add(Me.P1factExpertBox)
        Me.GroupBox18.Controls.Add(Me.Label108)
        Me.GroupBox18.Controls.Add(Me.Z1factExpertBox)
        Me.GroupBox18.Controls.Add(Me.Label107)
        Me.GroupBox18.Controls.Add(Me.FiltTypeExpertBox)
        Me.GroupBox18.Controls.Add(Me.Label102)
        Me.GroupBox18.Controls.Add(Me.ShapeContainer1)
        resources.ApplyResources(Me.GroupBox18, "GroupBox18")
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.TabStop = False
        resources.ApplyResources(Me.LmNormFracBox, "LmNormFracBox")
        Me.LmNormFracBox.Name = "LmNormFracBox"
        Me.ToolTip1.SetToolTip(Me.LmNormFracBox, resources.GetString("LmNormFracBox.ToolTip"))
        resources.ApplyResources(Me.Label140, "Label140")
        Me.Label140.Name = "Label140"
        resources.ApplyResources(Me.OD6Box, "OD6Box")
        Me.OD6Box.Name = "OD6Box"
        resources.ApplyResources(Me.Label141, "Label141")
        Me.Label141.Name = "Label141"
        resources.ApplyResources(Me.OD5Box, "OD5Box")
        Me.OD5Box.Name = "OD5Box"
        resources.ApplyResources(Me.OD4Box, "OD4Box")
        Me.OD4Box.Name = "OD4Box"
        resources.ApplyResources(Me.OD3Box, "OD3Box")
        Me.OD3Box.Name = "OD3Box"
        resources.ApplyResources(Me.OD2Box, "OD2Box")
        Me.OD2Box.Name = "OD2Box"
        resources.ApplyResources(Me.Label121, "Label121")
        Me.Label121.Name = "Label121"
        resources.ApplyResources(Me.OD1Box, "OD1Box")
        Me.OD1Box.Name = "OD1Box"
        resources.ApplyResources(Me.Label122, "Label122")
        Me.Label122.Name = "Label122"
        resources.ApplyResources(Me.Label123, "Label123")
        Me.Label123.Name = "Label123"
        resources.ApplyResources(Me.Label124, "Label124")
        Me.Label124.Name = "Label124"
        resources.ApplyResources(Me.Label125, "Label125")
        Me.Label125.Name = "Label125"
        resources.ApplyResources(Me.Label126, "Label126")
        Me.Label126.Name = "Label126"
        resources.ApplyResources(Me.Label127, "Label127")
        Me.Label127.Name = "Label127"
        resources.ApplyResources(Me.Label128, "Label128")
        Me.Label128.Name = "Label128"
        resources.ApplyResources(Me.Label129, "Label129")
        Me.Label129.Name = "Label129"
        resources.ApplyResources(Me.Label130, "Label130")
        Me.Label130.Name = "Label130"
        resources.ApplyResources(Me.Label131, "Label131")
        Me.Label131.Name = "Label131"
        resources.ApplyResources(Me.Label132, "Label132")
        Me.Label132.Name = "Label132"
        resources.ApplyResources(Me.LmNorm1fBox, "LmNorm1fBox")
        Me.LmNorm1fBox.Name = "LmNorm1fBox"
        resources.ApplyResources(Me.LmNormBox, "LmNormBox")
        Me.LmNormBox.Name = "LmNormBox"
        Me.ToolTip1.SetToolTip(Me.LmNormBox, resources.GetString("LmNormBox.ToolTip"))
        resources.ApplyResources(Me.Label146, "Label146")
        Me.Label146.Name = "Label146"
        resources.ApplyResources(Me.Qfilt4Box, "Qfilt4Box")
        Me.Qfilt4Box.Name = "Qfilt4Box"
        resources.ApplyResources(Me.Label137, "Label137")
        Me.Label137.Name = "Label137"
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.Name = "Label74"
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.Name = "Label79"
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.Name = "Label111"
        resources.ApplyResources(Me.R1factExpertBox, "R1factExpertBox")
        Me.R1factExpertBox.Name = "R1factExpertBox"
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.Name = "Label110"
        resources.ApplyResources(Me.P2factExpertBox, "P2factExpertBox")
        Me.P2factExpertBox.Name = "P2factExpertBox"
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.Name = "Label109"
        resources.ApplyResources(Me.P1factExpertBox, "P1factExpertBox")
        Me.P1factExpertBox.Name = "P1factExpertBox"
        resources.ApplyResources(Me.Label108, "Label108")
        Me.Label108.Name = "Label108"
        resources.ApplyResources(Me.Z1factExpertBox, "Z1factExpertBox")
        Me.Z1factExpertBox.Name = "Z1factExpertBox"
        resources.ApplyResources(Me.Label107, "Label107")
        Me.Label107.Name = "Label107"
        Me.FiltTypeExpertBox.AllowDrop = True
        resources.ApplyResources(Me.FiltTypeExpertBox, "FiltTypeExpertBox")
        Me.FiltTypeExpertBox.FormattingEnabled = True
        Me.FiltTypeExpertBox.Items.AddRange(New Object() {resources.GetString("FiltTypeExpertBox.Items"), resources.GetString("FiltTypeExpertBox.Items1"), resources.GetString("FiltTypeExpertBox.Items2"), resources.GetString("FiltTypeExpertBox.Items3")})
        Me.FiltTypeExpertBox.Name = "FiltTypeExpertBox"
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.Name = "Label102"
        resources.ApplyResources(Me.ShapeContainer1, "ShapeContainer1")
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.TabStop = False
        Me.LineShape1.Name = "LineShape1"
        resources.ApplyResources(Me.LineShape1, "LineShape1")
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.BB257)
        Me.GroupBox7.Controls.Add(Me.BB256)
        Me.GroupBox7.Controls.Add(Me.BB255)
        Me.GroupBox7.Controls.Add(Me.BB254)
        Me.GroupBox7.Controls.Add(Me.BB253)
        Me.GroupBox7.Controls.Add(Me.BB252)
        Me.GroupBox7.Controls.Add(Me.BB251)
        Me.GroupBox7.Controls.Add(Me.BB240)
        Me.GroupBox7.Controls.Add(Me.BB241)
        Me.GroupBox7.Controls.Add(Me.BB242)
        Me.GroupBox7.Controls.Add(Me.BB243)
        Me.GroupBox7.Controls.Add(Me.BB244)
        Me.GroupBox7.Controls.Add(Me.BB245)
        Me.GroupBox7.Controls.Add(Me.BB246)
        Me.GroupBox7.Controls.Add(Me.BB247)
        Me.GroupBox7.Controls.Add(Me.BB237)
        Me.GroupBox7.Controls.Add(Me.BB236)
        Me.GroupBox7.Controls.Add(Me.BB235)
        Me.GroupBox7.Controls.Add(Me.BB234)
        Me.GroupBox7.Controls.Add(Me.BB233)
        Me.GroupBox7.Controls.Add(Me.BB232)
        Me.GroupBox7.Controls.Add(Me.BB250)
        Me.GroupBox7.Controls.Add(Me.BB230)
        Me.GroupBox7.Controls.Add(Me.BB231)
        Me.GroupBox7.Controls.Add(Me.BB216)
        Me.GroupBox7.Controls.Add(Me.BB217)
        Me.GroupBox7.Controls.Add(Me.BB214)
        Me.GroupBox7.Controls.Add(Me.BB215)
        Me.GroupBox7.Controls.Add(Me.BB212)
        Me.GroupBox7.Controls.Add(Me.BB213)
        Me.GroupBox7.Controls.Add(Me.BB210)
        Me.GroupBox7.Controls.Add(Me.BB211)
        Me.GroupBox7.Controls.Add(Me.BB206)
        Me.GroupBox7.Controls.Add(Me.BB207)
        Me.GroupBox7.Controls.Add(Me.BB204)
        Me.GroupBox7.Controls.Add(Me.BB205)
        Me.GroupBox7.Controls.Add(Me.BB202)
        Me.GroupBox7.Controls.Add(Me.BB203)
        Me.GroupBox7.Controls.Add(Me.BB200)
        Me.GroupBox7.Controls.Add(Me.BB201)
        Me.GroupBox7.Controls.Add(Me.TextBox100)
        Me.GroupBox7.Controls.Add(Me.TextBox101)
        Me.GroupBox7.Controls.Add(Me.TextBox102)
        Me.GroupBox7.Controls.Add(Me.TextBox103)
        Me.GroupBox7.Controls.Add(Me.TextBox104)
        Me.GroupBox7.Controls.Add(Me.TextBox105)
        Me.GroupBox7.Controls.Add(Me.TextBox106)
        Me.GroupBox7.Controls.Add(Me.TextBox107)
        Me.GroupBox7.Controls.Add(Me.BB226)
        Me.GroupBox7.Controls.Add(Me.BB227)
        Me.GroupBox7.Controls.Add(Me.BB224)
        Me.GroupBox7.Controls.Add(Me.BB225)
        Me.GroupBox7.Controls.Add(Me.BB222)
        Me.GroupBox7.Controls.Add(Me.BB223)
        Me.GroupBox7.Controls.Add(Me.BB220)
        Me.GroupBox7.Controls.Add(Me.BB221)
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        Me.BB257.BackColor = System.Drawing.SystemColors.Control
        Me.BB257.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB257.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB257, "BB257")
        Me.BB257.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB257.Name = "BB257"
        Me.BB257.ReadOnly = True
        Me.BB257.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB257, resources.GetString("BB257.ToolTip"))
        Me.BB256.BackColor = System.Drawing.SystemColors.Control
        Me.BB256.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB256.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB256, "BB256")
        Me.BB256.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB256.Name = "BB256"
        Me.BB256.ReadOnly = True
        Me.BB256.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB256, resources.GetString("BB256.ToolTip"))
        Me.BB255.BackColor = System.Drawing.SystemColors.Control
        Me.BB255.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB255.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB255, "BB255")
        Me.BB255.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB255.Name = "BB255"
        Me.BB255.ReadOnly = True
        Me.BB255.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB255, resources.GetString("BB255.ToolTip"))
        Me.BB254.BackColor = System.Drawing.SystemColors.Control
        Me.BB254.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB254.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB254, "BB254")
        Me.BB254.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB254.Name = "BB254"
        Me.BB254.ReadOnly = True
        Me.BB254.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB254, resources.GetString("BB254.ToolTip"))
        Me.BB253.BackColor = System.Drawing.SystemColors.Control
        Me.BB253.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB253.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB253, "BB253")
        Me.BB253.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB253.Name = "BB253"
        Me.BB253.ReadOnly = True
        Me.BB253.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB253, resources.GetString("BB253.ToolTip"))
        Me.BB252.BackColor = System.Drawing.SystemColors.Control
        Me.BB252.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB252.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB252, "BB252")
        Me.BB252.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB252.Name = "BB252"
        Me.BB252.ReadOnly = True
        Me.BB252.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB252, resources.GetString("BB252.ToolTip"))
        Me.BB251.BackColor = System.Drawing.SystemColors.Control
        Me.BB251.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB251.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB251, "BB251")
        Me.BB251.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB251.Name = "BB251"
        Me.BB251.ReadOnly = True
        Me.BB251.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB251, resources.GetString("BB251.ToolTip"))
        Me.BB240.BackColor = System.Drawing.SystemColors.Control
        Me.BB240.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB240.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB240, "BB240")
        Me.BB240.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB240.Name = "BB240"
        Me.BB240.ReadOnly = True
        Me.BB240.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB240, resources.GetString("BB240.ToolTip"))
        Me.BB241.BackColor = System.Drawing.SystemColors.Control
        Me.BB241.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB241.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB241, "BB241")
        Me.BB241.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB241.Name = "BB241"
        Me.BB241.ReadOnly = True
        Me.BB241.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB241, resources.GetString("BB241.ToolTip"))
        Me.BB242.BackColor = System.Drawing.SystemColors.Control
        Me.BB242.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB242.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB242, "BB242")
        Me.BB242.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB242.Name = "BB242"
        Me.BB242.ReadOnly = True
        Me.BB242.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB242, resources.GetString("BB242.ToolTip"))
        Me.BB243.BackColor = System.Drawing.SystemColors.Control
        Me.BB243.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB243.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB243, "BB243")
        Me.BB243.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB243.Name = "BB243"
        Me.BB243.ReadOnly = True
        Me.BB243.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB243, resources.GetString("BB243.ToolTip"))
        Me.BB244.BackColor = System.Drawing.SystemColors.Control
        Me.BB244.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB244.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB244, "BB244")
        Me.BB244.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB244.Name = "BB244"
        Me.BB244.ReadOnly = True
        Me.BB244.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB244, resources.GetString("BB244.ToolTip"))
        Me.BB245.BackColor = System.Drawing.SystemColors.Control
        Me.BB245.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB245.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB245, "BB245")
        Me.BB245.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB245.Name = "BB245"
        Me.BB245.ReadOnly = True
        Me.BB245.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB245, resources.GetString("BB245.ToolTip"))
        Me.BB246.BackColor = System.Drawing.SystemColors.Control
        Me.BB246.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB246.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB246, "BB246")
        Me.BB246.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB246.Name = "BB246"
        Me.BB246.ReadOnly = True
        Me.BB246.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB246, resources.GetString("BB246.ToolTip"))
        Me.BB247.BackColor = System.Drawing.SystemColors.Control
        Me.BB247.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB247.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB247, "BB247")
        Me.BB247.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB247.Name = "BB247"
        Me.BB247.ReadOnly = True
        Me.BB247.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB247, resources.GetString("BB247.ToolTip"))
        Me.BB237.BackColor = System.Drawing.SystemColors.Control
        Me.BB237.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB237.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB237, "BB237")
        Me.BB237.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB237.Name = "BB237"
        Me.BB237.ReadOnly = True
        Me.BB237.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB237, resources.GetString("BB237.ToolTip"))
        Me.BB236.BackColor = System.Drawing.SystemColors.Control
        Me.BB236.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB236.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB236, "BB236")
        Me.BB236.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB236.Name = "BB236"
        Me.BB236.ReadOnly = True
        Me.BB236.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB236, resources.GetString("BB236.ToolTip"))
        Me.BB235.BackColor = System.Drawing.SystemColors.Control
        Me.BB235.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB235.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB235, "BB235")
        Me.BB235.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB235.Name = "BB235"
        Me.BB235.ReadOnly = True
        Me.BB235.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB235, resources.GetString("BB235.ToolTip"))
        Me.BB234.BackColor = System.Drawing.SystemColors.Control
        Me.BB234.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB234.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB234, "BB234")
        Me.BB234.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB234.Name = "BB234"
        Me.BB234.ReadOnly = True
        Me.BB234.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB234, resources.GetString("BB234.ToolTip"))
        Me.BB233.BackColor = System.Drawing.SystemColors.Control
        Me.BB233.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB233.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB233, "BB233")
        Me.BB233.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB233.Name = "BB233"
        Me.BB233.ReadOnly = True
        Me.BB233.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB233, resources.GetString("BB233.ToolTip"))
        Me.BB232.BackColor = System.Drawing.SystemColors.Control
        Me.BB232.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB232.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB232, "BB232")
        Me.BB232.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB232.Name = "BB232"
        Me.BB232.ReadOnly = True
        Me.BB232.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB232, resources.GetString("BB232.ToolTip"))
        Me.BB250.BackColor = System.Drawing.SystemColors.Control
        Me.BB250.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB250.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB250, "BB250")
        Me.BB250.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB250.Name = "BB250"
        Me.BB250.ReadOnly = True
        Me.BB250.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB250, resources.GetString("BB250.ToolTip"))
        Me.BB230.BackColor = System.Drawing.SystemColors.Control
        Me.BB230.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB230.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB230, "BB230")
        Me.BB230.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB230.Name = "BB230"
        Me.BB230.ReadOnly = True
        Me.BB230.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB230, resources.GetString("BB230.ToolTip"))
        Me.BB231.BackColor = System.Drawing.SystemColors.Control
        Me.BB231.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB231.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB231, "BB231")
        Me.BB231.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB231.Name = "BB231"
        Me.BB231.ReadOnly = True
        Me.BB231.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB231, resources.GetString("BB231.ToolTip"))
        Me.BB216.BackColor = System.Drawing.SystemColors.Control
        Me.BB216.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB216.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB216, "BB216")
        Me.BB216.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB216.Name = "BB216"
        Me.BB216.ReadOnly = True
        Me.BB216.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB216, resources.GetString("BB216.ToolTip"))
        Me.BB217.BackColor = System.Drawing.SystemColors.Control
        Me.BB217.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB217.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB217, "BB217")
        Me.BB217.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB217.Name = "BB217"
        Me.BB217.ReadOnly = True
        Me.BB217.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB217, resources.GetString("BB217.ToolTip"))
        Me.BB214.BackColor = System.Drawing.SystemColors.Control
        Me.BB214.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB214.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB214, "BB214")
        Me.BB214.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB214.Name = "BB214"
        Me.BB214.ReadOnly = True
        Me.BB214.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB214, resources.GetString("BB214.ToolTip"))
        Me.BB215.BackColor = System.Drawing.SystemColors.Control
        Me.BB215.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB215.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB215, "BB215")
        Me.BB215.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB215.Name = "BB215"
        Me.BB215.ReadOnly = True
        Me.BB215.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB215, resources.GetString("BB215.ToolTip"))
        Me.BB212.BackColor = System.Drawing.SystemColors.Control
        Me.BB212.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB212.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB212, "BB212")
        Me.BB212.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB212.Name = "BB212"
        Me.BB212.ReadOnly = True
        Me.BB212.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB212, resources.GetString("BB212.ToolTip"))
        Me.BB213.BackColor = System.Drawing.SystemColors.Control
        Me.BB213.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB213.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB213, "BB213")
        Me.BB213.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB213.Name = "BB213"
        Me.BB213.ReadOnly = True
        Me.BB213.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB213, resources.GetString("BB213.ToolTip"))
        Me.BB210.BackColor = System.Drawing.SystemColors.Control
        Me.BB210.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB210.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB210, "BB210")
        Me.BB210.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB210.Name = "BB210"
        Me.BB210.ReadOnly = True
        Me.BB210.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB210, resources.GetString("BB210.ToolTip"))
        Me.BB211.BackColor = System.Drawing.SystemColors.Control
        Me.BB211.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB211.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB211, "BB211")
        Me.BB211.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB211.Name = "BB211"
        Me.BB211.ReadOnly = True
        Me.BB211.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB211, resources.GetString("BB211.ToolTip"))
        Me.BB206.BackColor = System.Drawing.SystemColors.Control
        Me.BB206.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB206.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB206, "BB206")
        Me.BB206.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB206.Name = "BB206"
        Me.BB206.ReadOnly = True
        Me.BB206.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB206, resources.GetString("BB206.ToolTip"))
        Me.BB207.BackColor = System.Drawing.SystemColors.Control
        Me.BB207.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB207.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB207, "BB207")
        Me.BB207.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB207.Name = "BB207"
        Me.BB207.ReadOnly = True
        Me.BB207.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB207, resources.GetString("BB207.ToolTip"))
        Me.BB204.BackColor = System.Drawing.SystemColors.Control
        Me.BB204.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB204.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB204, "BB204")
        Me.BB204.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB204.Name = "BB204"
        Me.BB204.ReadOnly = True
        Me.BB204.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB204, resources.GetString("BB204.ToolTip"))
        Me.BB205.BackColor = System.Drawing.SystemColors.Control
        Me.BB205.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB205.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB205, "BB205")
        Me.BB205.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB205.Name = "BB205"
        Me.BB205.ReadOnly = True
        Me.BB205.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB205, resources.GetString("BB205.ToolTip"))
        Me.BB202.BackColor = System.Drawing.SystemColors.Control
        Me.BB202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB202.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB202, "BB202")
        Me.BB202.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB202.Name = "BB202"
        Me.BB202.ReadOnly = True
        Me.BB202.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB202, resources.GetString("BB202.ToolTip"))
        Me.BB203.BackColor = System.Drawing.SystemColors.Control
        Me.BB203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB203.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB203, "BB203")
        Me.BB203.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB203.Name = "BB203"
        Me.BB203.ReadOnly = True
        Me.BB203.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB203, resources.GetString("BB203.ToolTip"))
        Me.BB200.BackColor = System.Drawing.SystemColors.Control
        Me.BB200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB200.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB200, "BB200")
        Me.BB200.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB200.Name = "BB200"
        Me.BB200.ReadOnly = True
        Me.BB200.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB200, resources.GetString("BB200.ToolTip"))
        Me.BB201.BackColor = System.Drawing.SystemColors.Control
        Me.BB201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB201.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB201, "BB201")
        Me.BB201.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB201.Name = "BB201"
        Me.BB201.ReadOnly = True
        Me.BB201.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB201, resources.GetString("BB201.ToolTip"))
        Me.TextBox100.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox100.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox100, "TextBox100")
        Me.TextBox100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.ReadOnly = True
        Me.TextBox100.TabStop = False
        Me.TextBox101.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox101.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox101, "TextBox101")
        Me.TextBox101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.ReadOnly = True
        Me.TextBox101.TabStop = False
        Me.TextBox102.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox102.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox102, "TextBox102")
        Me.TextBox102.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.ReadOnly = True
        Me.TextBox102.TabStop = False
        Me.TextBox103.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox103.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox103, "TextBox103")
        Me.TextBox103.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.ReadOnly = True
        Me.TextBox103.TabStop = False
        Me.TextBox104.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox104.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox104, "TextBox104")
        Me.TextBox104.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.ReadOnly = True
        Me.TextBox104.TabStop = False
        Me.TextBox105.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox105.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox105, "TextBox105")
        Me.TextBox105.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.ReadOnly = True
        Me.TextBox105.TabStop = False
        Me.TextBox106.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox106.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox106, "TextBox106")
        Me.TextBox106.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.ReadOnly = True
        Me.TextBox106.TabStop = False
        Me.TextBox107.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox107.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox107, "TextBox107")
        Me.TextBox107.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.ReadOnly = True
        Me.TextBox107.TabStop = False
        Me.BB226.BackColor = System.Drawing.SystemColors.Control
        Me.BB226.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB226.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB226, "BB226")
        Me.BB226.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB226.Name = "BB226"
        Me.BB226.ReadOnly = True
        Me.BB226.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB226, resources.GetString("BB226.ToolTip"))
        Me.BB227.BackColor = System.Drawing.SystemColors.Control
        Me.BB227.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB227.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB227, "BB227")
        Me.BB227.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB227.Name = "BB227"
        Me.BB227.ReadOnly = True
        Me.BB227.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB227, resources.GetString("BB227.ToolTip"))
        Me.BB224.BackColor = System.Drawing.SystemColors.Control
        Me.BB224.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB224.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB224, "BB224")
        Me.BB224.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB224.Name = "BB224"
        Me.BB224.ReadOnly = True
        Me.BB224.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB224, resources.GetString("BB224.ToolTip"))
        Me.BB225.BackColor = System.Drawing.SystemColors.Control
        Me.BB225.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB225.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB225, "BB225")
        Me.BB225.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB225.Name = "BB225"
        Me.BB225.ReadOnly = True
        Me.BB225.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB225, resources.GetString("BB225.ToolTip"))
        Me.BB222.BackColor = System.Drawing.SystemColors.Control
        Me.BB222.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB222.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB222, "BB222")
        Me.BB222.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB222.Name = "BB222"
        Me.BB222.ReadOnly = True
        Me.BB222.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB222, resources.GetString("BB222.ToolTip"))
        Me.BB223.BackColor = System.Drawing.SystemColors.Control
        Me.BB223.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB223.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB223, "BB223")
        Me.BB223.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB223.Name = "BB223"
        Me.BB223.ReadOnly = True
        Me.BB223.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB223, resources.GetString("BB223.ToolTip"))
        Me.BB220.BackColor = System.Drawing.SystemColors.Control
        Me.BB220.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB220.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB220, "BB220")
        Me.BB220.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB220.Name = "BB220"
        Me.BB220.ReadOnly = True
        Me.BB220.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB220, resources.GetString("BB220.ToolTip"))
        Me.BB221.BackColor = System.Drawing.SystemColors.Control
        Me.BB221.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB221.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB221, "BB221")
        Me.BB221.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB221.Name = "BB221"
        Me.BB221.ReadOnly = True
        Me.BB221.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB221, resources.GetString("BB221.ToolTip"))
        '
        'WrAllHiddenButton
        '
        resources.ApplyResources(Me.WrAllHiddenButton, "WrAllHiddenButton")
        Me.WrAllHiddenButton.Image = My.Resources.Resources.write_chip
        Me.WrAllHiddenButton.Name = "WrAllHiddenButton"
        Me.ToolTip1.SetToolTip(Me.WrAllHiddenButton, resources.GetString("WrAllHiddenButton.ToolTip"))
        Me.WrAllHiddenButton.UseVisualStyleBackColor = True
        '
        'RdAllHiddenButton
        '
        resources.ApplyResources(Me.RdAllHiddenButton, "RdAllHiddenButton")
        Me.RdAllHiddenButton.Image = My.Resources.Resources.read_chip
        Me.RdAllHiddenButton.Name = "RdAllHiddenButton"
        Me.ToolTip1.SetToolTip(Me.RdAllHiddenButton, resources.GetString("RdAllHiddenButton.ToolTip"))
        Me.RdAllHiddenButton.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.Wr20Button)
        Me.GroupBox8.Controls.Add(Me.Rd20Button)
        Me.GroupBox8.Controls.Add(Me.TBR20)
        Me.GroupBox8.Controls.Add(Me.TextBox116)
        Me.GroupBox8.Controls.Add(Me.GroupBox9)
        Me.GroupBox8.Controls.Add(Me.TextBox117)
        Me.GroupBox8.Controls.Add(Me.Wr25Button)
        Me.GroupBox8.Controls.Add(Me.TextBox130)
        Me.GroupBox8.Controls.Add(Me.Rd25Button)
        Me.GroupBox8.Controls.Add(Me.TBR25)
        Me.GroupBox8.Controls.Add(Me.Wr24Button)
        Me.GroupBox8.Controls.Add(Me.TextBox132)
        Me.GroupBox8.Controls.Add(Me.Rd24Button)
        Me.GroupBox8.Controls.Add(Me.TBR24)
        Me.GroupBox8.Controls.Add(Me.Wr23Button)
        Me.GroupBox8.Controls.Add(Me.TextBox134)
        Me.GroupBox8.Controls.Add(Me.Rd23Button)
        Me.GroupBox8.Controls.Add(Me.TBR23)
        Me.GroupBox8.Controls.Add(Me.Wr22Button)
        Me.GroupBox8.Controls.Add(Me.TextBox136)
        Me.GroupBox8.Controls.Add(Me.Rd22Button)
        Me.GroupBox8.Controls.Add(Me.TBR22)
        Me.GroupBox8.Controls.Add(Me.Wr21Button)
        Me.GroupBox8.Controls.Add(Me.TextBox138)
        Me.GroupBox8.Controls.Add(Me.Rd21Button)
        Me.GroupBox8.Controls.Add(Me.TBR21)
        Me.GroupBox8.Controls.Add(Me.TextBox140)
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
    End Sub
#End Region
End Class
