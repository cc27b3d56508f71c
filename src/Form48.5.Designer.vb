Partial Class Form48
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form48))
        resources.ApplyResources(Me.BB0B4, "BB0B4")
        Me.BB0B4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0B4.Name = "BB0B4"
        Me.BB0B4.ReadOnly = True
        Me.BB0B4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0B4, resources.GetString("BB0B4.ToolTip"))
        Me.BB0B5.BackColor = System.Drawing.SystemColors.Control
        Me.BB0B5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0B5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0B5, "BB0B5")
        Me.BB0B5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0B5.Name = "BB0B5"
        Me.BB0B5.ReadOnly = True
        Me.BB0B5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0B5, resources.GetString("BB0B5.ToolTip"))
        Me.BB0A6.BackColor = System.Drawing.SystemColors.Control
        Me.BB0A6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0A6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0A6, "BB0A6")
        Me.BB0A6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0A6.Name = "BB0A6"
        Me.BB0A6.ReadOnly = True
        Me.BB0A6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0A6, resources.GetString("BB0A6.ToolTip"))
        Me.BB0A7.BackColor = System.Drawing.SystemColors.Control
        Me.BB0A7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0A7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0A7, "BB0A7")
        Me.BB0A7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0A7.Name = "BB0A7"
        Me.BB0A7.ReadOnly = True
        Me.BB0A7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0A7, resources.GetString("BB0A7.ToolTip"))
        Me.BB0A4.BackColor = System.Drawing.SystemColors.Control
        Me.BB0A4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0A4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0A4, "BB0A4")
        Me.BB0A4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0A4.Name = "BB0A4"
        Me.BB0A4.ReadOnly = True
        Me.BB0A4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0A4, resources.GetString("BB0A4.ToolTip"))
        Me.BB0A5.BackColor = System.Drawing.SystemColors.Control
        Me.BB0A5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0A5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0A5, "BB0A5")
        Me.BB0A5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0A5.Name = "BB0A5"
        Me.BB0A5.ReadOnly = True
        Me.BB0A5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0A5, resources.GetString("BB0A5.ToolTip"))
        Me.BB0A2.BackColor = System.Drawing.SystemColors.Control
        Me.BB0A2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0A2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0A2, "BB0A2")
        Me.BB0A2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0A2.Name = "BB0A2"
        Me.BB0A2.ReadOnly = True
        Me.BB0A2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0A2, resources.GetString("BB0A2.ToolTip"))
        Me.BB0A3.BackColor = System.Drawing.SystemColors.Control
        Me.BB0A3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0A3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0A3, "BB0A3")
        Me.BB0A3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0A3.Name = "BB0A3"
        Me.BB0A3.ReadOnly = True
        Me.BB0A3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0A3, resources.GetString("BB0A3.ToolTip"))
        Me.BB0A0.BackColor = System.Drawing.SystemColors.Control
        Me.BB0A0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0A0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0A0, "BB0A0")
        Me.BB0A0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0A0.Name = "BB0A0"
        Me.BB0A0.ReadOnly = True
        Me.BB0A0.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0A0, resources.GetString("BB0A0.ToolTip"))
        Me.BB0A1.BackColor = System.Drawing.SystemColors.Control
        Me.BB0A1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB0A1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB0A1, "BB0A1")
        Me.BB0A1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB0A1.Name = "BB0A1"
        Me.BB0A1.ReadOnly = True
        Me.BB0A1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB0A1, resources.GetString("BB0A1.ToolTip"))
        Me.BB096.BackColor = System.Drawing.SystemColors.Control
        Me.BB096.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB096.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB096, "BB096")
        Me.BB096.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB096.Name = "BB096"
        Me.BB096.ReadOnly = True
        Me.BB096.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB096, resources.GetString("BB096.ToolTip"))
        Me.BB097.BackColor = System.Drawing.SystemColors.Control
        Me.BB097.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB097.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB097, "BB097")
        Me.BB097.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB097.Name = "BB097"
        Me.BB097.ReadOnly = True
        Me.BB097.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB097, resources.GetString("BB097.ToolTip"))
        Me.BB094.BackColor = System.Drawing.SystemColors.Control
        Me.BB094.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB094.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB094, "BB094")
        Me.BB094.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB094.Name = "BB094"
        Me.BB094.ReadOnly = True
        Me.BB094.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB094, resources.GetString("BB094.ToolTip"))
        Me.BB095.BackColor = System.Drawing.SystemColors.Control
        Me.BB095.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB095.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB095, "BB095")
        Me.BB095.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB095.Name = "BB095"
        Me.BB095.ReadOnly = True
        Me.BB095.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB095, resources.GetString("BB095.ToolTip"))
        Me.BB092.BackColor = System.Drawing.SystemColors.Control
        Me.BB092.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB092.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB092, "BB092")
        Me.BB092.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB092.Name = "BB092"
        Me.BB092.ReadOnly = True
        Me.BB092.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB092, resources.GetString("BB092.ToolTip"))
        Me.BB093.BackColor = System.Drawing.SystemColors.Control
        Me.BB093.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB093.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB093, "BB093")
        Me.BB093.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB093.Name = "BB093"
        Me.BB093.ReadOnly = True
        Me.BB093.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB093, resources.GetString("BB093.ToolTip"))
        Me.BB090.BackColor = System.Drawing.SystemColors.Control
        Me.BB090.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB090.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB090, "BB090")
        Me.BB090.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB090.Name = "BB090"
        Me.BB090.ReadOnly = True
        Me.BB090.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB090, resources.GetString("BB090.ToolTip"))
        Me.BB091.BackColor = System.Drawing.SystemColors.Control
        Me.BB091.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB091.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB091, "BB091")
        Me.BB091.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB091.Name = "BB091"
        Me.BB091.ReadOnly = True
        Me.BB091.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB091, resources.GetString("BB091.ToolTip"))
        Me.BB086.BackColor = System.Drawing.SystemColors.Control
        Me.BB086.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB086.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB086, "BB086")
        Me.BB086.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB086.Name = "BB086"
        Me.BB086.ReadOnly = True
        Me.BB086.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB086, resources.GetString("BB086.ToolTip"))
        Me.BB087.BackColor = System.Drawing.SystemColors.Control
        Me.BB087.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB087.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB087, "BB087")
        Me.BB087.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB087.Name = "BB087"
        Me.BB087.ReadOnly = True
        Me.BB087.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB087, resources.GetString("BB087.ToolTip"))
        Me.BB084.BackColor = System.Drawing.SystemColors.Control
        Me.BB084.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB084.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB084, "BB084")
        Me.BB084.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB084.Name = "BB084"
        Me.BB084.ReadOnly = True
        Me.BB084.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB084, resources.GetString("BB084.ToolTip"))
        Me.BB085.BackColor = System.Drawing.SystemColors.Control
        Me.BB085.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB085.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB085, "BB085")
        Me.BB085.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB085.Name = "BB085"
        Me.BB085.ReadOnly = True
        Me.BB085.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB085, resources.GetString("BB085.ToolTip"))
        Me.BB082.BackColor = System.Drawing.SystemColors.Control
        Me.BB082.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB082.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB082, "BB082")
        Me.BB082.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB082.Name = "BB082"
        Me.BB082.ReadOnly = True
        Me.BB082.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB082, resources.GetString("BB082.ToolTip"))
        Me.BB083.BackColor = System.Drawing.SystemColors.Control
        Me.BB083.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB083.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB083, "BB083")
        Me.BB083.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB083.Name = "BB083"
        Me.BB083.ReadOnly = True
        Me.BB083.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB083, resources.GetString("BB083.ToolTip"))
        Me.BB080.BackColor = System.Drawing.SystemColors.Control
        Me.BB080.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB080.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB080, "BB080")
        Me.BB080.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB080.Name = "BB080"
        Me.BB080.ReadOnly = True
        Me.BB080.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB080, resources.GetString("BB080.ToolTip"))
        Me.BB081.BackColor = System.Drawing.SystemColors.Control
        Me.BB081.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB081.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB081, "BB081")
        Me.BB081.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB081.Name = "BB081"
        Me.BB081.ReadOnly = True
        Me.BB081.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB081, resources.GetString("BB081.ToolTip"))
        Me.BB070.BackColor = System.Drawing.SystemColors.Control
        Me.BB070.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB070.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB070, "BB070")
        Me.BB070.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB070.Name = "BB070"
        Me.BB070.ReadOnly = True
        Me.BB070.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB070, resources.GetString("BB070.ToolTip"))
        Me.BB050.BackColor = System.Drawing.SystemColors.Control
        Me.BB050.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB050.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB050, "BB050")
        Me.BB050.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB050.Name = "BB050"
        Me.BB050.ReadOnly = True
        Me.BB050.TabStop = False
        Me.ToolTipCPActive.SetToolTip(Me.BB050, resources.GetString("BB050.ToolTip"))
        Me.BB030.BackColor = System.Drawing.SystemColors.Control
        Me.BB030.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB030.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB030, "BB030")
        Me.BB030.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB030.Name = "BB030"
        Me.BB030.ReadOnly = True
        Me.BB030.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB030, resources.GetString("BB030.ToolTip"))
        Me.BB031.BackColor = System.Drawing.SystemColors.Control
        Me.BB031.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB031.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB031, "BB031")
        Me.BB031.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB031.Name = "BB031"
        Me.BB031.ReadOnly = True
        Me.BB031.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB031, resources.GetString("BB031.ToolTip"))
        Me.BB016.BackColor = System.Drawing.SystemColors.Control
        Me.BB016.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB016.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB016, "BB016")
        Me.BB016.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB016.Name = "BB016"
        Me.BB016.ReadOnly = True
        Me.BB016.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB016, resources.GetString("BB016.ToolTip"))
        Me.BB017.BackColor = System.Drawing.SystemColors.Control
        Me.BB017.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB017.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB017, "BB017")
        Me.BB017.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB017.Name = "BB017"
        Me.BB017.ReadOnly = True
        Me.BB017.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB017, resources.GetString("BB017.ToolTip"))
        Me.BB014.BackColor = System.Drawing.SystemColors.Control
        Me.BB014.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB014.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB014, "BB014")
        Me.BB014.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB014.Name = "BB014"
        Me.BB014.ReadOnly = True
        Me.BB014.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB014, resources.GetString("BB014.ToolTip"))
        Me.BB015.BackColor = System.Drawing.SystemColors.Control
        Me.BB015.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB015.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB015, "BB015")
        Me.BB015.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB015.Name = "BB015"
        Me.BB015.ReadOnly = True
        Me.BB015.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB015, resources.GetString("BB015.ToolTip"))
        Me.BB012.BackColor = System.Drawing.SystemColors.Control
        Me.BB012.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB012.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB012, "BB012")
        Me.BB012.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB012.Name = "BB012"
        Me.BB012.ReadOnly = True
        Me.BB012.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB012, resources.GetString("BB012.ToolTip"))
        Me.BB013.BackColor = System.Drawing.SystemColors.Control
        Me.BB013.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB013.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB013, "BB013")
        Me.BB013.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB013.Name = "BB013"
        Me.BB013.ReadOnly = True
        Me.BB013.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB013, resources.GetString("BB013.ToolTip"))
        Me.BB010.BackColor = System.Drawing.SystemColors.Control
        Me.BB010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB010.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB010, "BB010")
        Me.BB010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB010.Name = "BB010"
        Me.BB010.ReadOnly = True
        Me.BB010.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB010, resources.GetString("BB010.ToolTip"))
        Me.BB011.BackColor = System.Drawing.SystemColors.Control
        Me.BB011.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB011.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB011, "BB011")
        Me.BB011.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB011.Name = "BB011"
        Me.BB011.ReadOnly = True
        Me.BB011.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB011, resources.GetString("BB011.ToolTip"))
        Me.BB006.BackColor = System.Drawing.SystemColors.Control
        Me.BB006.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB006.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB006, "BB006")
        Me.BB006.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB006.Name = "BB006"
        Me.BB006.ReadOnly = True
        Me.BB006.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB006, resources.GetString("BB006.ToolTip"))
        Me.BB007.BackColor = System.Drawing.SystemColors.Control
        Me.BB007.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB007.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB007, "BB007")
        Me.BB007.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB007.Name = "BB007"
        Me.BB007.ReadOnly = True
        Me.BB007.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB007, resources.GetString("BB007.ToolTip"))
        Me.BB004.BackColor = System.Drawing.SystemColors.Control
        Me.BB004.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB004.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB004, "BB004")
        Me.BB004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB004.Name = "BB004"
        Me.BB004.ReadOnly = True
        Me.BB004.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB004, resources.GetString("BB004.ToolTip"))
        Me.BB005.BackColor = System.Drawing.SystemColors.Control
        Me.BB005.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB005.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB005, "BB005")
        Me.BB005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB005.Name = "BB005"
        Me.BB005.ReadOnly = True
        Me.BB005.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB005, resources.GetString("BB005.ToolTip"))
        Me.BB002.BackColor = System.Drawing.SystemColors.Control
        Me.BB002.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB002.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB002, "BB002")
        Me.BB002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB002.Name = "BB002"
        Me.BB002.ReadOnly = True
        Me.BB002.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB002, resources.GetString("BB002.ToolTip"))
        Me.BB003.BackColor = System.Drawing.SystemColors.Control
        Me.BB003.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB003.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB003, "BB003")
        Me.BB003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB003.Name = "BB003"
        Me.BB003.ReadOnly = True
        Me.BB003.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB003, resources.GetString("BB003.ToolTip"))
        Me.BB000.BackColor = System.Drawing.SystemColors.Control
        Me.BB000.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB000.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB000, "BB000")
        Me.BB000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB000.Name = "BB000"
        Me.BB000.ReadOnly = True
        Me.BB000.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB000, resources.GetString("BB000.ToolTip"))
        Me.BB001.BackColor = System.Drawing.SystemColors.Control
        Me.BB001.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB001.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB001, "BB001")
        Me.BB001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB001.Name = "BB001"
        Me.BB001.ReadOnly = True
        Me.BB001.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB001, resources.GetString("BB001.ToolTip"))
        Me.TextBox13.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox13.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox13, "TextBox13")
        Me.TextBox13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.TabStop = False
        Me.TextBox14.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox14.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox14, "TextBox14")
        Me.TextBox14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.TabStop = False
        Me.TextBox16.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox16.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox16, "TextBox16")
        Me.TextBox16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.TabStop = False
        Me.TextBox18.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox18.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox18, "TextBox18")
        Me.TextBox18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.ReadOnly = True
        Me.TextBox18.TabStop = False
        Me.TextBox20.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox20.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox20, "TextBox20")
        Me.TextBox20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        Me.TextBox20.TabStop = False
        Me.TextBox22.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox22.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox22, "TextBox22")
        Me.TextBox22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.ReadOnly = True
        Me.TextBox22.TabStop = False
        Me.TextBox24.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox24.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox24, "TextBox24")
        Me.TextBox24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.ReadOnly = True
        Me.TextBox24.TabStop = False
        Me.TextBox26.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox26.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox26, "TextBox26")
        Me.TextBox26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.ReadOnly = True
        Me.TextBox26.TabStop = False
        Me.BB026.BackColor = System.Drawing.SystemColors.Control
        Me.BB026.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB026.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB026, "BB026")
        Me.BB026.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB026.Name = "BB026"
        Me.BB026.ReadOnly = True
        Me.BB026.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB026, resources.GetString("BB026.ToolTip"))
        Me.BB027.BackColor = System.Drawing.SystemColors.Control
        Me.BB027.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB027.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB027, "BB027")
        Me.BB027.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB027.Name = "BB027"
        Me.BB027.ReadOnly = True
        Me.BB027.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.BB027, resources.GetString("BB027.ToolTip"))
        Me.BB024.BackColor = System.Drawing.SystemColors.Control
        Me.BB024.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB024.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB024, "BB024")
        Me.BB024.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB024.Name = "BB024"
        Me.BB024.ReadOnly = True
        Me.BB024.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB024, resources.GetString("BB024.ToolTip"))
        Me.BB025.BackColor = System.Drawing.SystemColors.Control
        Me.BB025.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB025.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB025, "BB025")
        Me.BB025.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB025.Name = "BB025"
        Me.BB025.ReadOnly = True
        Me.BB025.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB025, resources.GetString("BB025.ToolTip"))
        Me.BB022.BackColor = System.Drawing.SystemColors.Control
        Me.BB022.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB022.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB022, "BB022")
        Me.BB022.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB022.Name = "BB022"
        Me.BB022.ReadOnly = True
        Me.BB022.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB022, resources.GetString("BB022.ToolTip"))
        Me.BB023.BackColor = System.Drawing.SystemColors.Control
        Me.BB023.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB023.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB023, "BB023")
        Me.BB023.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB023.Name = "BB023"
        Me.BB023.ReadOnly = True
        Me.BB023.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB023, resources.GetString("BB023.ToolTip"))
        Me.BB020.BackColor = System.Drawing.SystemColors.Control
        Me.BB020.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB020.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB020, "BB020")
        Me.BB020.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB020.Name = "BB020"
        Me.BB020.ReadOnly = True
        Me.BB020.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB020, resources.GetString("BB020.ToolTip"))
        Me.BB021.BackColor = System.Drawing.SystemColors.Control
        Me.BB021.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BB021.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BB021, "BB021")
        Me.BB021.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BB021.Name = "BB021"
        Me.BB021.ReadOnly = True
        Me.BB021.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BB021, resources.GetString("BB021.ToolTip"))
        resources.ApplyResources(Me.WrAllButton, "WrAllButton")
        Me.WrAllButton.Image = My.Resources.Resources.write_chip
        Me.WrAllButton.Name = "WrAllButton"
        Me.ToolTip1.SetToolTip(Me.WrAllButton, resources.GetString("WrAllButton.ToolTip"))
        Me.WrAllButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.RdAllButton, "RdAllButton")
        Me.RdAllButton.Image = My.Resources.Resources.read_chip
        Me.RdAllButton.Name = "RdAllButton"
        Me.ToolTip1.SetToolTip(Me.RdAllButton, resources.GetString("RdAllButton.ToolTip"))
        Me.RdAllButton.UseVisualStyleBackColor = True
        Me.GroupBox10.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox10.Controls.Add(Me.TextBox7)
        Me.GroupBox10.Controls.Add(Me.Rd0EButton)
        Me.GroupBox10.Controls.Add(Me.TBRE)
        Me.GroupBox10.Controls.Add(Me.ValBox)
        Me.GroupBox10.Controls.Add(Me.HexDecGroupBox)
        Me.GroupBox10.Controls.Add(Me.REGBox)
        Me.GroupBox10.Controls.Add(Me.Rd0BButton)
        Me.GroupBox10.Controls.Add(Me.h0BBox)
        Me.GroupBox10.Controls.Add(Me.TBRB)
        Me.GroupBox10.Controls.Add(Me.Wr0DButton)
        Me.GroupBox10.Controls.Add(Me.Wr0CButton)
        Me.GroupBox10.Controls.Add(Me.Wr0BButton)
        Me.GroupBox10.Controls.Add(Me.Wr0AButton)
        Me.GroupBox10.Controls.Add(Me.TextBox5)
        Me.GroupBox10.Controls.Add(Me.Rd0DButton)
        Me.GroupBox10.Controls.Add(Me.TextBox3)
        Me.GroupBox10.Controls.Add(Me.Rd0CButton)
        Me.GroupBox10.Controls.Add(Me.TBRD)
        Me.GroupBox10.Controls.Add(Me.h0ABox)
        Me.GroupBox10.Controls.Add(Me.TBRC)
        Me.GroupBox10.Controls.Add(Me.Rd0AButton)
        Me.GroupBox10.Controls.Add(Me.TBRA)
        Me.GroupBox10.Controls.Add(Me.Wr09Button)
        Me.GroupBox10.Controls.Add(Me.h09Box)
        Me.GroupBox10.Controls.Add(Me.Rd09Button)
        Me.GroupBox10.Controls.Add(Me.TBR9)
        Me.GroupBox10.Controls.Add(Me.Wr08Button)
        Me.GroupBox10.Controls.Add(Me.h08Box)
        Me.GroupBox10.Controls.Add(Me.Rd08Button)
        Me.GroupBox10.Controls.Add(Me.TBR8)
        Me.GroupBox10.Controls.Add(Me.Wr07Button)
        Me.GroupBox10.Controls.Add(Me.h07Box)
        Me.GroupBox10.Controls.Add(Me.Rd07Button)
        Me.GroupBox10.Controls.Add(Me.TBR7)
        Me.GroupBox10.Controls.Add(Me.Wr06Button)
        Me.GroupBox10.Controls.Add(Me.h06Box)
        Me.GroupBox10.Controls.Add(Me.Rd06Button)
        Me.GroupBox10.Controls.Add(Me.TBR6)
        Me.GroupBox10.Controls.Add(Me.Wr05Button)
        Me.GroupBox10.Controls.Add(Me.h05Box)
        Me.GroupBox10.Controls.Add(Me.Rd05Button)
        Me.GroupBox10.Controls.Add(Me.TBR5)
        Me.GroupBox10.Controls.Add(Me.Wr04Button)
        Me.GroupBox10.Controls.Add(Me.h04Box)
        Me.GroupBox10.Controls.Add(Me.Rd04Button)
        Me.GroupBox10.Controls.Add(Me.TBR4)
        Me.GroupBox10.Controls.Add(Me.Wr03Button)
        Me.GroupBox10.Controls.Add(Me.h03Box)
        Me.GroupBox10.Controls.Add(Me.Rd03Button)
        Me.GroupBox10.Controls.Add(Me.TBR3)
        Me.GroupBox10.Controls.Add(Me.Wr02Button)
        Me.GroupBox10.Controls.Add(Me.h02Box)
        Me.GroupBox10.Controls.Add(Me.Rd02Button)
        Me.GroupBox10.Controls.Add(Me.TBR2)
        Me.GroupBox10.Controls.Add(Me.Wr01Button)
        Me.GroupBox10.Controls.Add(Me.h01Box)
        Me.GroupBox10.Controls.Add(Me.Rd01Button)
        Me.GroupBox10.Controls.Add(Me.TBR1)
        Me.GroupBox10.Controls.Add(Me.Rd00Button)
        Me.GroupBox10.Controls.Add(Me.h00Box)
        Me.GroupBox10.Controls.Add(Me.TBR0)
        resources.ApplyResources(Me.GroupBox10, "GroupBox10")
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.TabStop = False
        Me.TextBox7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox7, "TextBox7")
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.TabStop = False
        resources.ApplyResources(Me.Rd0EButton, "Rd0EButton")
        Me.Rd0EButton.Name = "Rd0EButton"
        Me.Rd0EButton.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.Rd0EButton, resources.GetString("Rd0EButton.ToolTip"))
        Me.Rd0EButton.UseVisualStyleBackColor = True
        Me.TBRE.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TBRE, "TBRE")
        Me.TBRE.Name = "TBRE"
        Me.TBRE.ReadOnly = True
        Me.TBRE.TabStop = False
        Me.ValBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.ValBox, "ValBox")
        Me.ValBox.Name = "ValBox"
        Me.ValBox.ReadOnly = True
        Me.ValBox.TabStop = False
        Me.HexDecGroupBox.BackColor = System.Drawing.Color.Transparent
        Me.HexDecGroupBox.Controls.Add(Me.DecButton)
        Me.HexDecGroupBox.Controls.Add(Me.HexButton)
        resources.ApplyResources(Me.HexDecGroupBox, "HexDecGroupBox")
        Me.HexDecGroupBox.Name = "HexDecGroupBox"
        Me.HexDecGroupBox.TabStop = False
        resources.ApplyResources(Me.DecButton, "DecButton")
        Me.DecButton.Name = "DecButton"
        Me.DecButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.DecButton, resources.GetString("DecButton.ToolTip"))
        Me.DecButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.HexButton, "HexButton")
        Me.HexButton.Checked = True
        Me.HexButton.Name = "HexButton"
        Me.HexButton.TabStop = True
        Me.ToolTip1.SetToolTip(Me.HexButton, resources.GetString("HexButton.ToolTip"))
        Me.HexButton.UseVisualStyleBackColor = True
        Me.REGBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.REGBox, "REGBox")
        Me.REGBox.Name = "REGBox"
        Me.REGBox.ReadOnly = True
        Me.REGBox.TabStop = False
        resources.ApplyResources(Me.Rd0BButton, "Rd0BButton")
        Me.Rd0BButton.Name = "Rd0BButton"
        Me.Rd0BButton.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd0BButton, resources.GetString("Rd0BButton.ToolTip"))
        Me.Rd0BButton.UseVisualStyleBackColor = True
        Me.h0BBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h0BBox, "h0BBox")
        Me.h0BBox.Name = "h0BBox"
        Me.h0BBox.ReadOnly = True
        Me.h0BBox.TabStop = False
        resources.ApplyResources(Me.TBRB, "TBRB")
        Me.TBRB.Name = "TBRB"
        Me.ToolTip1.SetToolTip(Me.TBRB, resources.GetString("TBRB.ToolTip"))
        resources.ApplyResources(Me.Wr0DButton, "Wr0DButton")
        Me.Wr0DButton.Name = "Wr0DButton"
        Me.Wr0DButton.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr0DButton, resources.GetString("Wr0DButton.ToolTip"))
        Me.Wr0DButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Wr0CButton, "Wr0CButton")
        Me.Wr0CButton.Name = "Wr0CButton"
        Me.Wr0CButton.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr0CButton, resources.GetString("Wr0CButton.ToolTip"))
        Me.Wr0CButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Wr0BButton, "Wr0BButton")
        Me.Wr0BButton.Name = "Wr0BButton"
        Me.Wr0BButton.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr0BButton, resources.GetString("Wr0BButton.ToolTip"))
        Me.Wr0BButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Wr0AButton, "Wr0AButton")
        Me.Wr0AButton.Name = "Wr0AButton"
        Me.Wr0AButton.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr0AButton, resources.GetString("Wr0AButton.ToolTip"))
        Me.Wr0AButton.UseVisualStyleBackColor = True
        Me.TextBox5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox5, "TextBox5")
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.TabStop = False
        resources.ApplyResources(Me.Rd0DButton, "Rd0DButton")
        Me.Rd0DButton.Name = "Rd0DButton"
        Me.Rd0DButton.TabStop = False
        Me.ToolTipCP.SetToolTip(Me.Rd0DButton, resources.GetString("Rd0DButton.ToolTip"))
        Me.Rd0DButton.UseVisualStyleBackColor = True
        Me.TextBox3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TextBox3, "TextBox3")
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.TabStop = False
        resources.ApplyResources(Me.Rd0CButton, "Rd0CButton")
        Me.Rd0CButton.Name = "Rd0CButton"
        Me.Rd0CButton.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd0CButton, resources.GetString("Rd0CButton.ToolTip"))
        Me.Rd0CButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TBRD, "TBRD")
        Me.TBRD.Name = "TBRD"
        Me.h0ABox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h0ABox, "h0ABox")
        Me.h0ABox.Name = "h0ABox"
        Me.h0ABox.ReadOnly = True
        Me.h0ABox.TabStop = False
        resources.ApplyResources(Me.TBRC, "TBRC")
        Me.TBRC.Name = "TBRC"
        resources.ApplyResources(Me.Rd0AButton, "Rd0AButton")
        Me.Rd0AButton.Name = "Rd0AButton"
        Me.Rd0AButton.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd0AButton, resources.GetString("Rd0AButton.ToolTip"))
        Me.Rd0AButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TBRA, "TBRA")
        Me.TBRA.Name = "TBRA"
        Me.ToolTip1.SetToolTip(Me.TBRA, resources.GetString("TBRA.ToolTip"))
        resources.ApplyResources(Me.Wr09Button, "Wr09Button")
        Me.Wr09Button.Name = "Wr09Button"
        Me.Wr09Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr09Button, resources.GetString("Wr09Button.ToolTip"))
        Me.Wr09Button.UseVisualStyleBackColor = True
        Me.h09Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h09Box, "h09Box")
        Me.h09Box.Name = "h09Box"
        Me.h09Box.ReadOnly = True
        Me.h09Box.TabStop = False
        resources.ApplyResources(Me.Rd09Button, "Rd09Button")
        Me.Rd09Button.Name = "Rd09Button"
        Me.Rd09Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd09Button, resources.GetString("Rd09Button.ToolTip"))
        Me.Rd09Button.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TBR9, "TBR9")
        Me.TBR9.Name = "TBR9"
        Me.ToolTip1.SetToolTip(Me.TBR9, resources.GetString("TBR9.ToolTip"))
        resources.ApplyResources(Me.Wr08Button, "Wr08Button")
        Me.Wr08Button.Name = "Wr08Button"
        Me.Wr08Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr08Button, resources.GetString("Wr08Button.ToolTip"))
        Me.Wr08Button.UseVisualStyleBackColor = True
        Me.h08Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h08Box, "h08Box")
        Me.h08Box.Name = "h08Box"
        Me.h08Box.ReadOnly = True
        Me.h08Box.TabStop = False
        resources.ApplyResources(Me.Rd08Button, "Rd08Button")
        Me.Rd08Button.Name = "Rd08Button"
        Me.Rd08Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd08Button, resources.GetString("Rd08Button.ToolTip"))
        Me.Rd08Button.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TBR8, "TBR8")
        Me.TBR8.Name = "TBR8"
        Me.ToolTip1.SetToolTip(Me.TBR8, resources.GetString("TBR8.ToolTip"))
        resources.ApplyResources(Me.Wr07Button, "Wr07Button")
        Me.Wr07Button.Name = "Wr07Button"
        Me.Wr07Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr07Button, resources.GetString("Wr07Button.ToolTip"))
        Me.Wr07Button.UseVisualStyleBackColor = True
        Me.h07Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h07Box, "h07Box")
        Me.h07Box.Name = "h07Box"
        Me.h07Box.ReadOnly = True
        Me.h07Box.TabStop = False
        resources.ApplyResources(Me.Rd07Button, "Rd07Button")
        Me.Rd07Button.Name = "Rd07Button"
        Me.Rd07Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd07Button, resources.GetString("Rd07Button.ToolTip"))
        Me.Rd07Button.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TBR7, "TBR7")
        Me.TBR7.Name = "TBR7"
        Me.ToolTip1.SetToolTip(Me.TBR7, resources.GetString("TBR7.ToolTip"))
        resources.ApplyResources(Me.Wr06Button, "Wr06Button")
        Me.Wr06Button.Name = "Wr06Button"
        Me.Wr06Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr06Button, resources.GetString("Wr06Button.ToolTip"))
        Me.Wr06Button.UseVisualStyleBackColor = True
        Me.h06Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h06Box, "h06Box")
        Me.h06Box.Name = "h06Box"
        Me.h06Box.ReadOnly = True
        Me.h06Box.TabStop = False
        resources.ApplyResources(Me.Rd06Button, "Rd06Button")
        Me.Rd06Button.Name = "Rd06Button"
        Me.Rd06Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd06Button, resources.GetString("Rd06Button.ToolTip"))
        Me.Rd06Button.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TBR6, "TBR6")
        Me.TBR6.Name = "TBR6"
        Me.ToolTip1.SetToolTip(Me.TBR6, resources.GetString("TBR6.ToolTip"))
        resources.ApplyResources(Me.Wr05Button, "Wr05Button")
        Me.Wr05Button.Name = "Wr05Button"
        Me.Wr05Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr05Button, resources.GetString("Wr05Button.ToolTip"))
        Me.Wr05Button.UseVisualStyleBackColor = True
        Me.h05Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h05Box, "h05Box")
        Me.h05Box.Name = "h05Box"
        Me.h05Box.ReadOnly = True
        Me.h05Box.TabStop = False
        resources.ApplyResources(Me.Rd05Button, "Rd05Button")
        Me.Rd05Button.Name = "Rd05Button"
        Me.Rd05Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd05Button, resources.GetString("Rd05Button.ToolTip"))
        Me.Rd05Button.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TBR5, "TBR5")
        Me.TBR5.Name = "TBR5"
        Me.ToolTip1.SetToolTip(Me.TBR5, resources.GetString("TBR5.ToolTip"))
        resources.ApplyResources(Me.Wr04Button, "Wr04Button")
        Me.Wr04Button.Name = "Wr04Button"
        Me.Wr04Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr04Button, resources.GetString("Wr04Button.ToolTip"))
        Me.Wr04Button.UseVisualStyleBackColor = True
        Me.h04Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h04Box, "h04Box")
        Me.h04Box.Name = "h04Box"
        Me.h04Box.ReadOnly = True
        Me.h04Box.TabStop = False
        resources.ApplyResources(Me.Rd04Button, "Rd04Button")
        Me.Rd04Button.Name = "Rd04Button"
        Me.Rd04Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd04Button, resources.GetString("Rd04Button.ToolTip"))
        Me.Rd04Button.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TBR4, "TBR4")
        Me.TBR4.Name = "TBR4"
        Me.ToolTip1.SetToolTip(Me.TBR4, resources.GetString("TBR4.ToolTip"))
        resources.ApplyResources(Me.Wr03Button, "Wr03Button")
        Me.Wr03Button.Name = "Wr03Button"
        Me.Wr03Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr03Button, resources.GetString("Wr03Button.ToolTip"))
        Me.Wr03Button.UseVisualStyleBackColor = True
        Me.h03Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h03Box, "h03Box")
        Me.h03Box.Name = "h03Box"
        Me.h03Box.ReadOnly = True
        Me.h03Box.TabStop = False
        resources.ApplyResources(Me.Rd03Button, "Rd03Button")
        Me.Rd03Button.Name = "Rd03Button"
        Me.Rd03Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd03Button, resources.GetString("Rd03Button.ToolTip"))
        Me.Rd03Button.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TBR3, "TBR3")
        Me.TBR3.Name = "TBR3"
        Me.ToolTip1.SetToolTip(Me.TBR3, resources.GetString("TBR3.ToolTip"))
        resources.ApplyResources(Me.Wr02Button, "Wr02Button")
        Me.Wr02Button.Name = "Wr02Button"
        Me.Wr02Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr02Button, resources.GetString("Wr02Button.ToolTip"))
        Me.Wr02Button.UseVisualStyleBackColor = True
        Me.h02Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h02Box, "h02Box")
        Me.h02Box.Name = "h02Box"
        Me.h02Box.ReadOnly = True
        Me.h02Box.TabStop = False
        resources.ApplyResources(Me.Rd02Button, "Rd02Button")
        Me.Rd02Button.Name = "Rd02Button"
        Me.Rd02Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd02Button, resources.GetString("Rd02Button.ToolTip"))
        Me.Rd02Button.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TBR2, "TBR2")
        Me.TBR2.Name = "TBR2"
        Me.ToolTip1.SetToolTip(Me.TBR2, resources.GetString("TBR2.ToolTip"))
        resources.ApplyResources(Me.Wr01Button, "Wr01Button")
        Me.Wr01Button.Name = "Wr01Button"
        Me.Wr01Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Wr01Button, resources.GetString("Wr01Button.ToolTip"))
        Me.Wr01Button.UseVisualStyleBackColor = True
        Me.h01Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h01Box, "h01Box")
        Me.h01Box.Name = "h01Box"
        Me.h01Box.ReadOnly = True
        Me.h01Box.TabStop = False
        resources.ApplyResources(Me.Rd01Button, "Rd01Button")
        Me.Rd01Button.Name = "Rd01Button"
        Me.Rd01Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd01Button, resources.GetString("Rd01Button.ToolTip"))
        Me.Rd01Button.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.TBR1, "TBR1")
        Me.TBR1.Name = "TBR1"
        Me.ToolTip1.SetToolTip(Me.TBR1, resources.GetString("TBR1.ToolTip"))
        resources.ApplyResources(Me.Rd00Button, "Rd00Button")
        Me.Rd00Button.Name = "Rd00Button"
        Me.Rd00Button.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Rd00Button, resources.GetString("Rd00Button.ToolTip"))
        Me.Rd00Button.UseVisualStyleBackColor = True
        Me.h00Box.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.h00Box, "h00Box")
        Me.h00Box.Name = "h00Box"
        Me.h00Box.ReadOnly = True
        Me.h00Box.TabStop = False
        Me.TBR0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TBR0, "TBR0")
        Me.TBR0.Name = "TBR0"
        Me.TBR0.ReadOnly = True
        Me.TBR0.TabStop = False
        Me.ToolTip1.SetToolTip(Me.TBR0, resources.GetString("TBR0.ToolTip"))
        Me.HiddenTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.HiddenTabPage.Controls.Add(Me.setFileMsgSaveButton)
        Me.HiddenTabPage.Controls.Add(Me.Label151)
        Me.HiddenTabPage.Controls.Add(Me.setFileMsgTextBox)
        Me.HiddenTabPage.Controls.Add(Me.GroupBox11)
        Me.HiddenTabPage.Controls.Add(Me.Label2)
        Me.HiddenTabPage.Controls.Add(Me.GroupBox18)
        Me.HiddenTabPage.Controls.Add(Me.GroupBox7)
        Me.HiddenTabPage.Controls.Add(Me.WrAllHiddenButton)
        Me.HiddenTabPage.Controls.Add(Me.RdAllHiddenButton)
        Me.HiddenTabPage.Controls.Add(Me.GroupBox8)
        resources.ApplyResources(Me.HiddenTabPage, "HiddenTabPage")
        Me.HiddenTabPage.Name = "HiddenTabPage"
        Me.HiddenTabPage.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.setFileMsgSaveButton, "setFileMsgSaveButton")
        Me.setFileMsgSaveButton.Name = "setFileMsgSaveButton"
        Me.setFileMsgSaveButton.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.Label151, "Label151")
        Me.Label151.Name = "Label151"
        Me.setFileMsgTextBox.AcceptsReturn = True
        Me.setFileMsgTextBox.AcceptsTab = True
        Me.setFileMsgTextBox.AllowDrop = True
    End Sub
End Class
