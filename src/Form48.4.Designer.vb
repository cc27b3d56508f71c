Partial Class Form48
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(Form48))
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.Label73)
        Me.GroupBox5.Controls.Add(Me.DivisionsGraphBox)
        Me.GroupBox5.Controls.Add(Me.YScaleGraphBox)
        Me.GroupBox5.Controls.Add(Me.Label78)
        Me.GroupBox5.Controls.Add(Me.Label80)
        Me.GroupBox5.Controls.Add(Me.YMinGraphBox)
        Me.GroupBox5.Controls.Add(Me.Label82)
        Me.GroupBox5.Controls.Add(Me.YMaxGraphBox)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'Label73
        '
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.Name = "Label73"
        '
        'DivisionsGraphBox
        '
        resources.ApplyResources(Me.DivisionsGraphBox, "DivisionsGraphBox")
        Me.DivisionsGraphBox.Name = "DivisionsGraphBox"
        Me.DivisionsGraphBox.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.DivisionsGraphBox, resources.GetString("DivisionsGraphBox.ToolTip"))
        '
        'YScaleGraphBox
        '
        Me.YScaleGraphBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.YScaleGraphBox, "YScaleGraphBox")
        Me.YScaleGraphBox.FormattingEnabled = True
        Me.YScaleGraphBox.Items.AddRange(New Object() {resources.GetString("YScaleGraphBox.Items"), resources.GetString("YScaleGraphBox.Items1")})
        Me.YScaleGraphBox.Name = "YScaleGraphBox"
        Me.YScaleGraphBox.Sorted = True
        Me.ToolTip1.SetToolTip(Me.YScaleGraphBox, resources.GetString("YScaleGraphBox.ToolTip"))
        '
        'Label78
        '
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.Name = "Label78"
        '
        'Label80
        '
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.Name = "Label80"
        '
        'YMinGraphBox
        '
        resources.ApplyResources(Me.YMinGraphBox, "YMinGraphBox")
        Me.YMinGraphBox.Name = "YMinGraphBox"
        Me.YMinGraphBox.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.YMinGraphBox, resources.GetString("YMinGraphBox.ToolTip"))
        '
        'Label82
        '
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.Name = "Label82"
        '
        'YMaxGraphBox
        '
        resources.ApplyResources(Me.YMaxGraphBox, "YMaxGraphBox")
        Me.YMaxGraphBox.Name = "YMaxGraphBox"
        Me.YMaxGraphBox.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.YMaxGraphBox, resources.GetString("YMaxGraphBox.ToolTip"))
        '
        'PlotButton
        '
        resources.ApplyResources(Me.PlotButton, "PlotButton")
        Me.PlotButton.Image = My.Resources.Resources.graph_trace
        Me.PlotButton.Name = "PlotButton"
        Me.ToolTip1.SetToolTip(Me.PlotButton, resources.GetString("PlotButton.ToolTip"))
        Me.PlotButton.UseVisualStyleBackColor = True
        '
        'OutputGroupBox
        '
        Me.OutputGroupBox.BackColor = System.Drawing.Color.Transparent
        Me.OutputGroupBox.Controls.Add(Me.TotalNoiseButton)
        Me.OutputGroupBox.Controls.Add(Me.FracNNoiseButton)
        Me.OutputGroupBox.Controls.Add(Me.VCONoiseButton)
        Me.OutputGroupBox.Controls.Add(Me.RefNoiseButton)
        Me.OutputGroupBox.Controls.Add(Me.ClosedLoopButton)
        Me.OutputGroupBox.Controls.Add(Me.OpenLoopButton)
        resources.ApplyResources(Me.OutputGroupBox, "OutputGroupBox")
        Me.OutputGroupBox.Name = "OutputGroupBox"
        Me.OutputGroupBox.TabStop = False
        '
        'TotalNoiseButton
        '
        resources.ApplyResources(Me.TotalNoiseButton, "TotalNoiseButton")
        Me.TotalNoiseButton.Name = "TotalNoiseButton"
        Me.TotalNoiseButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.TotalNoiseButton, resources.GetString("TotalNoiseButton.ToolTip"))
        Me.TotalNoiseButton.UseVisualStyleBackColor = True
        '
        'FracNNoiseButton
        '
        resources.ApplyResources(Me.FracNNoiseButton, "FracNNoiseButton")
        Me.FracNNoiseButton.Name = "FracNNoiseButton"
        Me.FracNNoiseButton.TabStop = True
        Me.FracNNoiseButton.UseVisualStyleBackColor = True
        '
        'VCONoiseButton
        '
        resources.ApplyResources(Me.VCONoiseButton, "VCONoiseButton")
        Me.VCONoiseButton.Name = "VCONoiseButton"
        Me.VCONoiseButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.VCONoiseButton, resources.GetString("VCONoiseButton.ToolTip"))
        Me.VCONoiseButton.UseVisualStyleBackColor = True
        '
        'RefNoiseButton
        '
        resources.ApplyResources(Me.RefNoiseButton, "RefNoiseButton")
        Me.RefNoiseButton.Name = "RefNoiseButton"
        Me.RefNoiseButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.RefNoiseButton, resources.GetString("RefNoiseButton.ToolTip"))
        Me.RefNoiseButton.UseVisualStyleBackColor = True
        '
        'ClosedLoopButton
        '
        resources.ApplyResources(Me.ClosedLoopButton, "ClosedLoopButton")
        Me.ClosedLoopButton.Name = "ClosedLoopButton"
        Me.ClosedLoopButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.ClosedLoopButton, resources.GetString("ClosedLoopButton.ToolTip"))
        Me.ClosedLoopButton.UseVisualStyleBackColor = True
        '
        'OpenLoopButton
        '
        resources.ApplyResources(Me.OpenLoopButton, "OpenLoopButton")
        Me.OpenLoopButton.Checked = True
        Me.OpenLoopButton.Name = "OpenLoopButton"
        Me.OpenLoopButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.OpenLoopButton, resources.GetString("OpenLoopButton.ToolTip"))
        Me.OpenLoopButton.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.XscaleGraphBox)
        Me.GroupBox4.Controls.Add(Me.Label47)
        Me.GroupBox4.Controls.Add(Me.Label49)
        Me.GroupBox4.Controls.Add(Me.PointsGraphBox)
        Me.GroupBox4.Controls.Add(Me.Label51)
        Me.GroupBox4.Controls.Add(Me.Label52)
        Me.GroupBox4.Controls.Add(Me.StopGraphBox)
        Me.GroupBox4.Controls.Add(Me.Label53)
        Me.GroupBox4.Controls.Add(Me.Label54)
        Me.GroupBox4.Controls.Add(Me.StartGraphBox)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'XscaleGraphBox
        '
        Me.XscaleGraphBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.XscaleGraphBox, "XscaleGraphBox")
        Me.XscaleGraphBox.FormattingEnabled = True
        Me.XscaleGraphBox.Items.AddRange(New Object() {resources.GetString("XscaleGraphBox.Items"), resources.GetString("XscaleGraphBox.Items1")})
        Me.XscaleGraphBox.Name = "XscaleGraphBox"
        Me.ToolTip1.SetToolTip(Me.XscaleGraphBox, resources.GetString("XscaleGraphBox.ToolTip"))
        '
        'Label47
        '
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.Name = "Label47"
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.Name = "Label49"
        '
        'PointsGraphBox
        '
        resources.ApplyResources(Me.PointsGraphBox, "PointsGraphBox")
        Me.PointsGraphBox.Name = "PointsGraphBox"
        Me.ToolTip1.SetToolTip(Me.PointsGraphBox, resources.GetString("PointsGraphBox.ToolTip"))
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.Name = "Label51"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.Name = "Label52"
        '
        'StopGraphBox
        '
        resources.ApplyResources(Me.StopGraphBox, "StopGraphBox")
        Me.StopGraphBox.Name = "StopGraphBox"
        Me.ToolTip1.SetToolTip(Me.StopGraphBox, resources.GetString("StopGraphBox.ToolTip"))
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.Name = "Label53"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.Name = "Label54"
        '
        'StartGraphBox
        '
        resources.ApplyResources(Me.StartGraphBox, "StartGraphBox")
        Me.StartGraphBox.Name = "StartGraphBox"
        Me.ToolTip1.SetToolTip(Me.StartGraphBox, resources.GetString("StartGraphBox.ToolTip"))
        '
        'RegisterTabPage
        '
        Me.RegisterTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RegisterTabPage.Controls.Add(Me.Label14)
        Me.RegisterTabPage.Controls.Add(Me.GroupBox12)
        Me.RegisterTabPage.Controls.Add(Me.WrAllButton)
        Me.RegisterTabPage.Controls.Add(Me.RdAllButton)
        Me.RegisterTabPage.Controls.Add(Me.GroupBox10)
        resources.ApplyResources(Me.RegisterTabPage, "RegisterTabPage")
        Me.RegisterTabPage.Name = "RegisterTabPage"
        Me.RegisterTabPage.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Name = "Label14"
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox12.Controls.Add(Me.TextBox1)
        Me.GroupBox12.Controls.Add(Me.PartBox)
        Me.GroupBox12.Controls.Add(Me.BB0E1)
        Me.GroupBox12.Controls.Add(Me.BB0D1)
        Me.GroupBox12.Controls.Add(Me.BB0C1)
        Me.GroupBox12.Controls.Add(Me.BB0B1)
        Me.GroupBox12.Controls.Add(Me.BB0E3)
        Me.GroupBox12.Controls.Add(Me.BB0D3)
        Me.GroupBox12.Controls.Add(Me.BB0C3)
        Me.GroupBox12.Controls.Add(Me.BB0B3)
        Me.GroupBox12.Controls.Add(Me.BB0E2)
        Me.GroupBox12.Controls.Add(Me.BB0D2)
        Me.GroupBox12.Controls.Add(Me.BB0C2)
        Me.GroupBox12.Controls.Add(Me.BB0B2)
        Me.GroupBox12.Controls.Add(Me.BB0E0)
        Me.GroupBox12.Controls.Add(Me.BB0D0)
        Me.GroupBox12.Controls.Add(Me.BB0C0)
        Me.GroupBox12.Controls.Add(Me.BB0B0)
        Me.GroupBox12.Controls.Add(Me.BB077)
        Me.GroupBox12.Controls.Add(Me.BB076)
        Me.GroupBox12.Controls.Add(Me.BB075)
        Me.GroupBox12.Controls.Add(Me.BB074)
        Me.GroupBox12.Controls.Add(Me.BB073)
        Me.GroupBox12.Controls.Add(Me.BB072)
        Me.GroupBox12.Controls.Add(Me.BB071)
        Me.GroupBox12.Controls.Add(Me.BB067)
        Me.GroupBox12.Controls.Add(Me.BB066)
        Me.GroupBox12.Controls.Add(Me.BB065)
        Me.GroupBox12.Controls.Add(Me.BB064)
        Me.GroupBox12.Controls.Add(Me.BB063)
        Me.GroupBox12.Controls.Add(Me.BB062)
        Me.GroupBox12.Controls.Add(Me.BB061)
        Me.GroupBox12.Controls.Add(Me.BB060)
        Me.GroupBox12.Controls.Add(Me.BB057)
        Me.GroupBox12.Controls.Add(Me.BB056)
        Me.GroupBox12.Controls.Add(Me.BB055)
        Me.GroupBox12.Controls.Add(Me.BB054)
        Me.GroupBox12.Controls.Add(Me.BB053)
        Me.GroupBox12.Controls.Add(Me.BB052)
        Me.GroupBox12.Controls.Add(Me.BB051)
        Me.GroupBox12.Controls.Add(Me.BB040)
        Me.GroupBox12.Controls.Add(Me.BB041)
        Me.GroupBox12.Controls.Add(Me.BB042)
        Me.GroupBox12.Controls.Add(Me.BB043)
        Me.GroupBox12.Controls.Add(Me.BB044)
        Me.GroupBox12.Controls.Add(Me.BB045)
        Me.GroupBox12.Controls.Add(Me.BB046)
        Me.GroupBox12.Controls.Add(Me.BB047)
        Me.GroupBox12.Controls.Add(Me.BB037)
        Me.GroupBox12.Controls.Add(Me.BB036)
        Me.GroupBox12.Controls.Add(Me.BB035)
        Me.GroupBox12.Controls.Add(Me.BB034)
        Me.GroupBox12.Controls.Add(Me.BB033)
        Me.GroupBox12.Controls.Add(Me.BB032)
        Me.GroupBox12.Controls.Add(Me.BB0E6)
        Me.GroupBox12.Controls.Add(Me.BB0D6)
        Me.GroupBox12.Controls.Add(Me.BB0C6)
        Me.GroupBox12.Controls.Add(Me.BB0B6)
        Me.GroupBox12.Controls.Add(Me.BB0E7)
        Me.GroupBox12.Controls.Add(Me.BB0E4)
        Me.GroupBox12.Controls.Add(Me.BB0D7)
        Me.GroupBox12.Controls.Add(Me.BB0D4)
        Me.GroupBox12.Controls.Add(Me.BB0C7)
        Me.GroupBox12.Controls.Add(Me.BB0E5)
        Me.GroupBox12.Controls.Add(Me.BB0C4)
        Me.GroupBox12.Controls.Add(Me.BB0D5)
        Me.GroupBox12.Controls.Add(Me.BB0B7)
        Me.GroupBox12.Controls.Add(Me.BB0C5)
        Me.GroupBox12.Controls.Add(Me.BB0B4)
        Me.GroupBox12.Controls.Add(Me.BB0B5)
        Me.GroupBox12.Controls.Add(Me.BB0A6)
        Me.GroupBox12.Controls.Add(Me.BB0A7)
        Me.GroupBox12.Controls.Add(Me.BB0A4)
        Me.GroupBox12.Controls.Add(Me.BB0A5)
        Me.GroupBox12.Controls.Add(Me.BB0A2)
        Me.GroupBox12.Controls.Add(Me.BB0A3)
        Me.GroupBox12.Controls.Add(Me.BB0A0)
        Me.GroupBox12.Controls.Add(Me.BB0A1)
        Me.GroupBox12.Controls.Add(Me.BB096)
        Me.GroupBox12.Controls.Add(Me.BB097)
        Me.GroupBox12.Controls.Add(Me.BB094)
        Me.GroupBox12.Controls.Add(Me.BB095)
        Me.GroupBox12.Controls.Add(Me.BB092)
        Me.GroupBox12.Controls.Add(Me.BB093)
        Me.GroupBox12.Controls.Add(Me.BB090)
        Me.GroupBox12.Controls.Add(Me.BB091)
        Me.GroupBox12.Controls.Add(Me.BB086)
        Me.GroupBox12.Controls.Add(Me.BB087)
        Me.GroupBox12.Controls.Add(Me.BB084)
        Me.GroupBox12.Controls.Add(Me.BB085)
        Me.GroupBox12.Controls.Add(Me.BB082)
        Me.GroupBox12.Controls.Add(Me.BB083)
        Me.GroupBox12.Controls.Add(Me.BB080)
        Me.GroupBox12.Controls.Add(Me.BB081)
        Me.GroupBox12.Controls.Add(Me.BB070)
        Me.GroupBox12.Controls.Add(Me.BB050)
        Me.GroupBox12.Controls.Add(Me.BB030)
        Me.GroupBox12.Controls.Add(Me.BB031)
        Me.GroupBox12.Controls.Add(Me.BB016)
        Me.GroupBox12.Controls.Add(Me.BB017)
        Me.GroupBox12.Controls.Add(Me.BB014)
        Me.GroupBox12.Controls.Add(Me.BB015)
        Me.GroupBox12.Controls.Add(Me.BB012)
        Me.GroupBox12.Controls.Add(Me.BB013)
        Me.GroupBox12.Controls.Add(Me.BB010)
        Me.GroupBox12.Controls.Add(Me.BB011)
        Me.GroupBox12.Controls.Add(Me.BB006)
        Me.GroupBox12.Controls.Add(Me.BB007)
        Me.GroupBox12.Controls.Add(Me.BB004)
        Me.GroupBox12.Controls.Add(Me.BB005)
        Me.GroupBox12.Controls.Add(Me.BB002)
        Me.GroupBox12.Controls.Add(Me.BB003)
        Me.GroupBox12.Controls.Add(Me.BB000)
        Me.GroupBox12.Controls.Add(Me.BB001)
        Me.GroupBox12.Controls.Add(Me.TextBox13)
        Me.GroupBox12.Controls.Add(Me.TextBox14)
        Me.GroupBox12.Controls.Add(Me.TextBox16)
        Me.GroupBox12.Controls.Add(Me.TextBox18)
        Me.GroupBox12.Controls.Add(Me.TextBox20)
        Me.GroupBox12.Controls.Add(Me.TextBox22)
        Me.GroupBox12.Controls.Add(Me.TextBox24)
        Me.GroupBox12.Controls.Add(Me.TextBox26)
        Me.GroupBox12.Controls.Add(Me.BB026)
        Me.GroupBox12.Controls.Add(Me.BB027)
        Me.GroupBox12.Controls.Add(Me.BB024)
        Me.GroupBox12.Controls.Add(Me.BB025)
        Me.GroupBox12.Controls.Add(Me.BB022)
        Me.GroupBox12.Controls.Add(Me.BB023)
        Me.GroupBox12.Controls.Add(Me.BB020)
        Me.GroupBox12.Controls.Add(Me.BB021)
        resources.ApplyResources(Me.GroupBox12, "GroupBox12")
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.TabStop = False
        '
        'PartBox
        '
        Me.PartBox.BackColor = System.Drawing.SystemColors.Control
        Me.PartBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.PartBox, "PartBox")
        Me.PartBox.Name = "PartBox"
        Me.PartBox.ReadOnly = True
        Me.PartBox.TabStop = False
        '
        'BB0E1
        '
        Me.BB0E1.BackColor = System.Drawing.SystemColors.Control
        Me.BB0E1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0E1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0E1, "BB0E1")
        Me.BB0E1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0E1.Name = "BB0E1"
        Me.BB0E1.ReadOnly = True
        Me.BB0E1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0E1, resources.GetString("BB0E1.ToolTip"))
        '
        'BB0D1
        '
        Me.BB0D1.BackColor = System.Drawing.SystemColors.Control
        Me.BB0D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0D1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0D1, "BB0D1")
        Me.BB0D1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0D1.Name = "BB0D1"
        Me.BB0D1.ReadOnly = True
        Me.BB0D1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0D1, resources.GetString("BB0D1.ToolTip"))
        '
        'BB0C1
        '
        Me.BB0C1.BackColor = System.Drawing.SystemColors.Control
        Me.BB0C1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0C1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0C1, "BB0C1")
        Me.BB0C1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0C1.Name = "BB0C1"
        Me.BB0C1.ReadOnly = True
        Me.BB0C1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0C1, resources.GetString("BB0C1.ToolTip"))
        '
        'BB0B1
        '
        Me.BB0B1.BackColor = System.Drawing.SystemColors.Control
        Me.BB0B1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0B1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0B1, "BB0B1")
        Me.BB0B1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0B1.Name = "BB0B1"
        Me.BB0B1.ReadOnly = True
        Me.BB0B1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0B1, resources.GetString("BB0B1.ToolTip"))
        '
        'BB0E3
        '
        Me.BB0E3.BackColor = System.Drawing.SystemColors.Control
        Me.BB0E3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0E3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0E3, "BB0E3")
        Me.BB0E3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0E3.Name = "BB0E3"
        Me.BB0E3.ReadOnly = True
        Me.BB0E3.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB0E3, resources.GetString("BB0E3.ToolTip"))
        '
        'BB0D3
        '
        Me.BB0D3.BackColor = System.Drawing.SystemColors.Control
        Me.BB0D3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0D3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0D3, "BB0D3")
        Me.BB0D3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0D3.Name = "BB0D3"
        Me.BB0D3.ReadOnly = True
        Me.BB0D3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0D3, resources.GetString("BB0D3.ToolTip"))
        '
        'BB0C3
        '
        Me.BB0C3.BackColor = System.Drawing.SystemColors.Control
        Me.BB0C3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0C3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0C3, "BB0C3")
        Me.BB0C3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0C3.Name = "BB0C3"
        Me.BB0C3.ReadOnly = True
        Me.BB0C3.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB0C3, resources.GetString("BB0C3.ToolTip"))
        '
        'BB0B3
        '
        Me.BB0B3.BackColor = System.Drawing.SystemColors.Control
        Me.BB0B3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0B3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0B3, "BB0B3")
        Me.BB0B3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0B3.Name = "BB0B3"
        Me.BB0B3.ReadOnly = True
        Me.BB0B3.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB0B3, resources.GetString("BB0B3.ToolTip"))
        '
        'BB0E2
        '
        Me.BB0E2.BackColor = System.Drawing.SystemColors.Control
        Me.BB0E2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0E2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0E2, "BB0E2")
        Me.BB0E2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0E2.Name = "BB0E2"
        Me.BB0E2.ReadOnly = True
        Me.BB0E2.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB0E2, resources.GetString("BB0E2.ToolTip"))
        '
        'BB0D2
        '
        Me.BB0D2.BackColor = System.Drawing.SystemColors.Control
        Me.BB0D2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0D2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0D2, "BB0D2")
        Me.BB0D2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0D2.Name = "BB0D2"
        Me.BB0D2.ReadOnly = True
        Me.BB0D2.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB0D2, resources.GetString("BB0D2.ToolTip"))
        '
        'BB0C2
        '
        Me.BB0C2.BackColor = System.Drawing.SystemColors.Control
        Me.BB0C2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0C2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0C2, "BB0C2")
        Me.BB0C2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0C2.Name = "BB0C2"
        Me.BB0C2.ReadOnly = True
        Me.BB0C2.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB0C2, resources.GetString("BB0C2.ToolTip"))
        '
        'BB0B2
        '
        Me.BB0B2.BackColor = System.Drawing.SystemColors.Control
        Me.BB0B2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0B2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0B2, "BB0B2")
        Me.BB0B2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0B2.Name = "BB0B2"
        Me.BB0B2.ReadOnly = True
        Me.BB0B2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0B2, resources.GetString("BB0B2.ToolTip"))
        '
        'BB0E0
        '
        Me.BB0E0.BackColor = System.Drawing.SystemColors.Control
        Me.BB0E0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0E0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0E0, "BB0E0")
        Me.BB0E0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0E0.Name = "BB0E0"
        Me.BB0E0.ReadOnly = True
        Me.BB0E0.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB0E0, resources.GetString("BB0E0.ToolTip"))
        '
        'BB0D0
        '
        Me.BB0D0.BackColor = System.Drawing.SystemColors.Control
        Me.BB0D0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0D0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0D0, "BB0D0")
        Me.BB0D0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0D0.Name = "BB0D0"
        Me.BB0D0.ReadOnly = True
        Me.BB0D0.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0D0, resources.GetString("BB0D0.ToolTip"))
        '
        'BB0C0
        '
        Me.BB0C0.BackColor = System.Drawing.SystemColors.Control
        Me.BB0C0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0C0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0C0, "BB0C0")
        Me.BB0C0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0C0.Name = "BB0C0"
        Me.BB0C0.ReadOnly = True
        Me.BB0C0.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB0C0, resources.GetString("BB0C0.ToolTip"))
        '
        'BB0B0
        '
        Me.BB0B0.BackColor = System.Drawing.SystemColors.Control
        Me.BB0B0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0B0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0B0, "BB0B0")
        Me.BB0B0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0B0.Name = "BB0B0"
        Me.BB0B0.ReadOnly = True
        Me.BB0B0.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB0B0, resources.GetString("BB0B0.ToolTip"))
        '
        'BB077
        '
        Me.BB077.BackColor = System.Drawing.SystemColors.Control
        Me.BB077.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB077.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB077, "BB077")
        Me.BB077.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB077.Name = "BB077"
        Me.BB077.ReadOnly = True
        Me.BB077.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB077, resources.GetString("BB077.ToolTip"))
        '
        'BB076
        '
        Me.BB076.BackColor = System.Drawing.SystemColors.Control
        Me.BB076.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB076.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB076, "BB076")
        Me.BB076.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB076.Name = "BB076"
        Me.BB076.ReadOnly = True
        Me.BB076.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB076, resources.GetString("BB076.ToolTip"))
        '
        'BB075
        '
        Me.BB075.BackColor = System.Drawing.SystemColors.Control
        Me.BB075.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB075.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB075, "BB075")
        Me.BB075.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB075.Name = "BB075"
        Me.BB075.ReadOnly = True
        Me.BB075.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB075, resources.GetString("BB075.ToolTip"))
        '
        'BB074
        '
        Me.BB074.BackColor = System.Drawing.SystemColors.Control
        Me.BB074.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB074.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB074, "BB074")
        Me.BB074.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB074.Name = "BB074"
        Me.BB074.ReadOnly = True
        Me.BB074.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB074, resources.GetString("BB074.ToolTip"))
        '
        'BB073
        '
        Me.BB073.BackColor = System.Drawing.SystemColors.Control
        Me.BB073.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB073.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB073, "BB073")
        Me.BB073.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB073.Name = "BB073"
        Me.BB073.ReadOnly = True
        Me.BB073.TabStop = False
        Me.BB073.Tag = "ENABS"
        Me.ToolTip1.SetToolTip(Me.BB073, resources.GetString("BB073.ToolTip"))
        '
        'BB072
        '
        Me.BB072.BackColor = System.Drawing.SystemColors.Control
        Me.BB072.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB072.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB072, "BB072")
        Me.BB072.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB072.Name = "BB072"
        Me.BB072.ReadOnly = True
        Me.BB072.TabStop = False
        Me.BB072.Tag = "ENVCO"
        Me.ToolTip1.SetToolTip(Me.BB072, resources.GetString("BB072.ToolTip"))
        '
        'BB071
        '
        Me.BB071.BackColor = System.Drawing.SystemColors.Control
        Me.BB071.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB071.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB071, "BB071")
        Me.BB071.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB071.Name = "BB071"
        Me.BB071.ReadOnly = True
        Me.BB071.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB071, resources.GetString("BB071.ToolTip"))
        '
        'BB067
        '
        Me.BB067.BackColor = System.Drawing.SystemColors.Control
        Me.BB067.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB067.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB067, "BB067")
        Me.BB067.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB067.Name = "BB067"
        Me.BB067.ReadOnly = True
        Me.BB067.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB067, resources.GetString("BB067.ToolTip"))
        '
        'BB066
        '
        Me.BB066.BackColor = System.Drawing.SystemColors.Control
        Me.BB066.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB066.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB066, "BB066")
        Me.BB066.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB066.Name = "BB066"
        Me.BB066.ReadOnly = True
        Me.BB066.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB066, resources.GetString("BB066.ToolTip"))
        '
        'BB065
        '
        Me.BB065.BackColor = System.Drawing.SystemColors.Control
        Me.BB065.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB065.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB065, "BB065")
        Me.BB065.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB065.Name = "BB065"
        Me.BB065.ReadOnly = True
        Me.BB065.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB065, resources.GetString("BB065.ToolTip"))
        '
        'BB064
        '
        Me.BB064.BackColor = System.Drawing.SystemColors.Control
        Me.BB064.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB064.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB064, "BB064")
        Me.BB064.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB064.Name = "BB064"
        Me.BB064.ReadOnly = True
        Me.BB064.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB064, resources.GetString("BB064.ToolTip"))
        '
        'BB063
        '
        Me.BB063.BackColor = System.Drawing.SystemColors.Control
        Me.BB063.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB063.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB063, "BB063")
        Me.BB063.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB063.Name = "BB063"
        Me.BB063.ReadOnly = True
        Me.BB063.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB063, resources.GetString("BB063.ToolTip"))
        '
        'BB062
        '
        Me.BB062.BackColor = System.Drawing.SystemColors.Control
        Me.BB062.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB062.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB062, "BB062")
        Me.BB062.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB062.Name = "BB062"
        Me.BB062.ReadOnly = True
        Me.BB062.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB062, resources.GetString("BB062.ToolTip"))
        '
        'BB061
        '
        Me.BB061.BackColor = System.Drawing.SystemColors.Control
        Me.BB061.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB061.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB061, "BB061")
        Me.BB061.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB061.Name = "BB061"
        Me.BB061.ReadOnly = True
        Me.BB061.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB061, resources.GetString("BB061.ToolTip"))
        '
        'BB060
        '
        Me.BB060.BackColor = System.Drawing.SystemColors.Control
        Me.BB060.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB060.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB060, "BB060")
        Me.BB060.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB060.Name = "BB060"
        Me.BB060.ReadOnly = True
        Me.BB060.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB060, resources.GetString("BB060.ToolTip"))
        '
        'BB057
        '
        Me.BB057.BackColor = System.Drawing.SystemColors.Control
        Me.BB057.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB057.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB057, "BB057")
        Me.BB057.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB057.Name = "BB057"
        Me.BB057.ReadOnly = True
        Me.BB057.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB057, resources.GetString("BB057.ToolTip"))
        '
        'BB056
        '
        Me.BB056.BackColor = System.Drawing.SystemColors.Control
        Me.BB056.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB056.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB056, "BB056")
        Me.BB056.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB056.Name = "BB056"
        Me.BB056.ReadOnly = True
        Me.BB056.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB056, resources.GetString("BB056.ToolTip"))
        '
        'BB055
        '
        Me.BB055.BackColor = System.Drawing.SystemColors.Control
        Me.BB055.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB055.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB055, "BB055")
        Me.BB055.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB055.Name = "BB055"
        Me.BB055.ReadOnly = True
        Me.BB055.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB055, resources.GetString("BB055.ToolTip"))
        '
        'BB054
        '
        Me.BB054.BackColor = System.Drawing.SystemColors.Control
        Me.BB054.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB054.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB054, "BB054")
        Me.BB054.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB054.Name = "BB054"
        Me.BB054.ReadOnly = True
        Me.BB054.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB054, resources.GetString("BB054.ToolTip"))
        '
        'BB053
        '
        Me.BB053.BackColor = System.Drawing.SystemColors.Control
        Me.BB053.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB053.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB053, "BB053")
        Me.BB053.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB053.Name = "BB053"
        Me.BB053.ReadOnly = True
        Me.BB053.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB053, resources.GetString("BB053.ToolTip"))
        '
        'BB052
        '
        Me.BB052.BackColor = System.Drawing.SystemColors.Control
        Me.BB052.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB052.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB052, "BB052")
        Me.BB052.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB052.Name = "BB052"
        Me.BB052.ReadOnly = True
        Me.BB052.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB052, resources.GetString("BB052.ToolTip"))
        '
        'BB051
        '
        Me.BB051.BackColor = System.Drawing.SystemColors.Control
        Me.BB051.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB051.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB051, "BB051")
        Me.BB051.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB051.Name = "BB051"
        Me.BB051.ReadOnly = True
        Me.BB051.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB051, resources.GetString("BB051.ToolTip"))
        '
        'BB040
        '
        Me.BB040.BackColor = System.Drawing.SystemColors.Control
        Me.BB040.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB040.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB040, "BB040")
        Me.BB040.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB040.Name = "BB040"
        Me.BB040.ReadOnly = True
        Me.BB040.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB040, resources.GetString("BB040.ToolTip"))
        '
        'BB041
        '
        Me.BB041.BackColor = System.Drawing.SystemColors.Control
        Me.BB041.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB041.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB041, "BB041")
        Me.BB041.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB041.Name = "BB041"
        Me.BB041.ReadOnly = True
        Me.BB041.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB041, resources.GetString("BB041.ToolTip"))
        '
        'BB042
        '
        Me.BB042.BackColor = System.Drawing.SystemColors.Control
        Me.BB042.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB042.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB042, "BB042")
        Me.BB042.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB042.Name = "BB042"
        Me.BB042.ReadOnly = True
        Me.BB042.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB042, resources.GetString("BB042.ToolTip"))
        '
        'BB043
        '
        Me.BB043.BackColor = System.Drawing.SystemColors.Control
        Me.BB043.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB043.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB043, "BB043")
        Me.BB043.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB043.Name = "BB043"
        Me.BB043.ReadOnly = True
        Me.BB043.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB043, resources.GetString("BB043.ToolTip"))
        '
        'BB044
        '
        Me.BB044.BackColor = System.Drawing.SystemColors.Control
        Me.BB044.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB044.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB044, "BB044")
        Me.BB044.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB044.Name = "BB044"
        Me.BB044.ReadOnly = True
        Me.BB044.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB044, resources.GetString("BB044.ToolTip"))
        '
        'BB045
        '
        Me.BB045.BackColor = System.Drawing.SystemColors.Control
        Me.BB045.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB045.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB045, "BB045")
        Me.BB045.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB045.Name = "BB045"
        Me.BB045.ReadOnly = True
        Me.BB045.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB045, resources.GetString("BB045.ToolTip"))
        '
        'BB046
        '
        Me.BB046.BackColor = System.Drawing.SystemColors.Control
        Me.BB046.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB046.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB046, "BB046")
        Me.BB046.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB046.Name = "BB046"
        Me.BB046.ReadOnly = True
        Me.BB046.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB046, resources.GetString("BB046.ToolTip"))
        '
        'BB047
        '
        Me.BB047.BackColor = System.Drawing.SystemColors.Control
        Me.BB047.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB047.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB047, "BB047")
        Me.BB047.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB047.Name = "BB047"
        Me.BB047.ReadOnly = True
        Me.BB047.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB047, resources.GetString("BB047.ToolTip"))
        '
        'BB037
        '
        Me.BB037.BackColor = System.Drawing.SystemColors.Control
        Me.BB037.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB037.CausesValidation = False
        Me.BB037.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB037, "BB037")
        Me.BB037.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB037.Name = "BB037"
        Me.BB037.ReadOnly = True
        Me.BB037.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB037, resources.GetString("BB037.ToolTip"))
        '
        'BB036
        '
        Me.BB036.BackColor = System.Drawing.SystemColors.Control
        Me.BB036.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB036.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB036, "BB036")
        Me.BB036.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB036.Name = "BB036"
        Me.BB036.ReadOnly = True
        Me.BB036.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB036, resources.GetString("BB036.ToolTip"))
        '
        'BB035
        '
        Me.BB035.BackColor = System.Drawing.SystemColors.Control
        Me.BB035.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB035.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB035, "BB035")
        Me.BB035.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB035.Name = "BB035"
        Me.BB035.ReadOnly = True
        Me.BB035.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB035, resources.GetString("BB035.ToolTip"))
        '
        'BB034
        '
        Me.BB034.BackColor = System.Drawing.SystemColors.Control
        Me.BB034.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB034.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB034, "BB034")
        Me.BB034.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB034.Name = "BB034"
        Me.BB034.ReadOnly = True
        Me.BB034.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB034, resources.GetString("BB034.ToolTip"))
        '
        'BB033
        '
        Me.BB033.BackColor = System.Drawing.SystemColors.Control
        Me.BB033.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB033.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB033, "BB033")
        Me.BB033.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB033.Name = "BB033"
        Me.BB033.ReadOnly = True
        Me.BB033.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB033, resources.GetString("BB033.ToolTip"))
        '
        'BB032
        '
        Me.BB032.BackColor = System.Drawing.SystemColors.Control
        Me.BB032.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB032.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB032, "BB032")
        Me.BB032.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB032.Name = "BB032"
        Me.BB032.ReadOnly = True
        Me.BB032.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB032, resources.GetString("BB032.ToolTip"))
        '
        'BB0E6
        '
        Me.BB0E6.BackColor = System.Drawing.SystemColors.Control
        Me.BB0E6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0E6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0E6, "BB0E6")
        Me.BB0E6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0E6.Name = "BB0E6"
        Me.BB0E6.ReadOnly = True
        Me.BB0E6.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB0E6, resources.GetString("BB0E6.ToolTip"))
        '
        'BB0D6
        '
        Me.BB0D6.BackColor = System.Drawing.SystemColors.Control
        Me.BB0D6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0D6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0D6, "BB0D6")
        Me.BB0D6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0D6.Name = "BB0D6"
        Me.BB0D6.ReadOnly = True
        Me.BB0D6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0D6, resources.GetString("BB0D6.ToolTip"))
        '
        'BB0C6
        '
        Me.BB0C6.BackColor = System.Drawing.SystemColors.Control
        Me.BB0C6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0C6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0C6, "BB0C6")
        Me.BB0C6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0C6.Name = "BB0C6"
        Me.BB0C6.ReadOnly = True
        Me.BB0C6.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB0C6, resources.GetString("BB0C6.ToolTip"))
        '
        'BB0B6
        '
        Me.BB0B6.BackColor = System.Drawing.SystemColors.Control
        Me.BB0B6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0B6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0B6, "BB0B6")
        Me.BB0B6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0B6.Name = "BB0B6"
        Me.BB0B6.ReadOnly = True
        Me.BB0B6.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB0B6, resources.GetString("BB0B6.ToolTip"))
        '
        'BB0E7
        '
        Me.BB0E7.BackColor = System.Drawing.SystemColors.Control
        Me.BB0E7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0E7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0E7, "BB0E7")
        Me.BB0E7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0E7.Name = "BB0E7"
        Me.BB0E7.ReadOnly = True
        Me.BB0E7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0E7, resources.GetString("BB0E7.ToolTip"))
        '
        'BB0E4
        '
        Me.BB0E4.BackColor = System.Drawing.SystemColors.Control
        Me.BB0E4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0E4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0E4, "BB0E4")
        Me.BB0E4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0E4.Name = "BB0E4"
        Me.BB0E4.ReadOnly = True
        Me.BB0E4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0E4, resources.GetString("BB0E4.ToolTip"))
        '
        'BB0D7
        '
        Me.BB0D7.BackColor = System.Drawing.SystemColors.Control
        Me.BB0D7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0D7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0D7, "BB0D7")
        Me.BB0D7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0D7.Name = "BB0D7"
        Me.BB0D7.ReadOnly = True
        Me.BB0D7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0D7, resources.GetString("BB0D7.ToolTip"))
        '
        'BB0D4
        '
        Me.BB0D4.BackColor = System.Drawing.SystemColors.Control
        Me.BB0D4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0D4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0D4, "BB0D4")
        Me.BB0D4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0D4.Name = "BB0D4"
        Me.BB0D4.ReadOnly = True
        Me.BB0D4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0D4, resources.GetString("BB0D4.ToolTip"))
        '
        'BB0C7
        '
        Me.BB0C7.BackColor = System.Drawing.SystemColors.Control
        Me.BB0C7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0C7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0C7, "BB0C7")
        Me.BB0C7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0C7.Name = "BB0C7"
        Me.BB0C7.ReadOnly = True
        Me.BB0C7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0C7, resources.GetString("BB0C7.ToolTip"))
        '
        'BB0E5
        '
        Me.BB0E5.BackColor = System.Drawing.SystemColors.Control
        Me.BB0E5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0E5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0E5, "BB0E5")
        Me.BB0E5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0E5.Name = "BB0E5"
        Me.BB0E5.ReadOnly = True
        Me.BB0E5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0E5, resources.GetString("BB0E5.ToolTip"))
        '
        'BB0C4
        '
        Me.BB0C4.BackColor = System.Drawing.SystemColors.Control
        Me.BB0C4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0C4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0C4, "BB0C4")
        Me.BB0C4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0C4.Name = "BB0C4"
        Me.BB0C4.ReadOnly = True
        Me.BB0C4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0C4, resources.GetString("BB0C4.ToolTip"))
        '
        'BB0D5
        '
        Me.BB0D5.BackColor = System.Drawing.SystemColors.Control
        Me.BB0D5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0D5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0D5, "BB0D5")
        Me.BB0D5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0D5.Name = "BB0D5"
        Me.BB0D5.ReadOnly = True
        Me.BB0D5.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB0D5, resources.GetString("BB0D5.ToolTip"))
        '
        'BB0B7
        '
        Me.BB0B7.BackColor = System.Drawing.SystemColors.Control
        Me.BB0B7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0B7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0B7, "BB0B7")
        Me.BB0B7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0B7.Name = "BB0B7"
        Me.BB0B7.ReadOnly = True
        Me.BB0B7.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB0B7, resources.GetString("BB0B7.ToolTip"))
        '
        'BB0C5
        '
        Me.BB0C5.BackColor = System.Drawing.SystemColors.Control
        Me.BB0C5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0C5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0C5, "BB0C5")
        Me.BB0C5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0C5.Name = "BB0C5"
        Me.BB0C5.ReadOnly = True
        Me.BB0C5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0C5, resources.GetString("BB0C5.ToolTip"))
        '
        'BB0B4
        '
        Me.BB0B4.BackColor = System.Drawing.SystemColors.Control
        Me.BB0B4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0B4.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

End Class
