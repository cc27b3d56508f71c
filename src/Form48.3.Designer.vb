Partial Class Form48
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form48))
        Dim TextAnnotation8 As System.Windows.Forms.DataVisualization.Charting.TextAnnotation = New System.Windows.Forms.DataVisualization.Charting.TextAnnotation
        Dim TextAnnotation9 As System.Windows.Forms.DataVisualization.Charting.TextAnnotation = New System.Windows.Forms.DataVisualization.Charting.TextAnnotation
        Dim Annotation1 As System.Windows.Forms.DataVisualization.Charting.AnnotationGroup = New System.Windows.Forms.DataVisualization.Charting.AnnotationGroup
        Dim TextAnnotation10 As System.Windows.Forms.DataVisualization.Charting.TextAnnotation = New System.Windows.Forms.DataVisualization.Charting.TextAnnotation
        Dim TextAnnotation11 As System.Windows.Forms.DataVisualization.Charting.TextAnnotation = New System.Windows.Forms.DataVisualization.Charting.TextAnnotation
        Dim ChartArea8 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend8 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Series88 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series89 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series90 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series91 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series92 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim Series93 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.Label33)
        Me.GroupBox6.Controls.Add(Me.BWDsgnBox)
        Me.GroupBox6.Controls.Add(Me.FrfDsgnBox)
        Me.GroupBox6.Controls.Add(Me.OSRDsgnBox)
        Me.GroupBox6.Controls.Add(Me.Label22)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.FstepDsgnBox)
        Me.GroupBox6.Controls.Add(Me.Label32)
        Me.GroupBox6.Controls.Add(Me.Label19)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'Label75
        '
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label75.Name = "Label75"
        Me.ToolTip1.SetToolTip(Me.Label75, resources.GetString("Label75.ToolTip"))
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Name = "Label23"
        Me.ToolTip1.SetToolTip(Me.Label23, resources.GetString("Label23.ToolTip"))
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Name = "Label21"
        Me.ToolTip1.SetToolTip(Me.Label21, resources.GetString("Label21.ToolTip"))
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Name = "Label33"
        Me.ToolTip1.SetToolTip(Me.Label33, resources.GetString("Label33.ToolTip"))
        '
        'BWDsgnBox
        '
        resources.ApplyResources(Me.BWDsgnBox, "BWDsgnBox")
        Me.BWDsgnBox.Name = "BWDsgnBox"
        Me.ToolTip1.SetToolTip(Me.BWDsgnBox, resources.GetString("BWDsgnBox.ToolTip"))
        '
        'FrfDsgnBox
        '
        resources.ApplyResources(Me.FrfDsgnBox, "FrfDsgnBox")
        Me.FrfDsgnBox.Name = "FrfDsgnBox"
        Me.ToolTip1.SetToolTip(Me.FrfDsgnBox, resources.GetString("FrfDsgnBox.ToolTip"))
        '
        'OSRDsgnBox
        '
        Me.OSRDsgnBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.OSRDsgnBox, "OSRDsgnBox")
        Me.OSRDsgnBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OSRDsgnBox.Name = "OSRDsgnBox"
        Me.OSRDsgnBox.ReadOnly = True
        Me.OSRDsgnBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.OSRDsgnBox, resources.GetString("OSRDsgnBox.ToolTip"))
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Name = "Label22"
        Me.ToolTip1.SetToolTip(Me.Label22, resources.GetString("Label22.ToolTip"))
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Name = "Label20"
        Me.ToolTip1.SetToolTip(Me.Label20, resources.GetString("Label20.ToolTip"))
        '
        'FstepDsgnBox
        '
        resources.ApplyResources(Me.FstepDsgnBox, "FstepDsgnBox")
        Me.FstepDsgnBox.Name = "FstepDsgnBox"
        Me.ToolTip1.SetToolTip(Me.FstepDsgnBox, resources.GetString("FstepDsgnBox.ToolTip"))
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Name = "Label32"
        Me.ToolTip1.SetToolTip(Me.Label32, resources.GetString("Label32.ToolTip"))
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Name = "Label19"
        Me.ToolTip1.SetToolTip(Me.Label19, resources.GetString("Label19.ToolTip"))
        '
        'FrefDsgnBox
        '
        resources.ApplyResources(Me.FrefDsgnBox, "FrefDsgnBox")
        Me.FrefDsgnBox.Name = "FrefDsgnBox"
        Me.ToolTip1.SetToolTip(Me.FrefDsgnBox, resources.GetString("FrefDsgnBox.ToolTip"))
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        Me.ToolTip1.SetToolTip(Me.Label16, resources.GetString("Label16.ToolTip"))
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        Me.ToolTip1.SetToolTip(Me.Label15, resources.GetString("Label15.ToolTip"))
        '
        'RefTabPage
        '
        Me.RefTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RefTabPage.Controls.Add(Me.RefNoiseCheckBox)
        Me.RefTabPage.Controls.Add(Me.Panel3)
        Me.RefTabPage.Controls.Add(Me.Panel2)
        Me.RefTabPage.Controls.Add(Me.Reff0Box)
        Me.RefTabPage.Controls.Add(Me.Label149)
        Me.RefTabPage.Controls.Add(Me.Label150)
        Me.RefTabPage.Controls.Add(Me.RefNoiseFloorBox)
        Me.RefTabPage.Controls.Add(Me.Label50)
        Me.RefTabPage.Controls.Add(Me.Label55)
        resources.ApplyResources(Me.RefTabPage, "RefTabPage")
        Me.RefTabPage.Name = "RefTabPage"
        Me.ToolTip1.SetToolTip(Me.RefTabPage, resources.GetString("RefTabPage.ToolTip"))
        '
        'RefNoiseCheckBox
        '
        resources.ApplyResources(Me.RefNoiseCheckBox, "RefNoiseCheckBox")
        Me.RefNoiseCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RefNoiseCheckBox.Name = "RefNoiseCheckBox"
        Me.ToolTip1.SetToolTip(Me.RefNoiseCheckBox, resources.GetString("RefNoiseCheckBox.ToolTip"))
        Me.RefNoiseCheckBox.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.RefFoffsetBox)
        Me.Panel3.Controls.Add(Me.Label60)
        Me.Panel3.Controls.Add(Me.Label61)
        Me.Panel3.Controls.Add(Me.RefPnBox)
        Me.Panel3.Controls.Add(Me.Label56)
        Me.Panel3.Controls.Add(Me.Label57)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'RefFoffsetBox
        '
        resources.ApplyResources(Me.RefFoffsetBox, "RefFoffsetBox")
        Me.RefFoffsetBox.Name = "RefFoffsetBox"
        Me.ToolTip1.SetToolTip(Me.RefFoffsetBox, resources.GetString("RefFoffsetBox.ToolTip"))
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.Name = "Label60"
        Me.ToolTip1.SetToolTip(Me.Label60, resources.GetString("Label60.ToolTip"))
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.Name = "Label61"
        Me.ToolTip1.SetToolTip(Me.Label61, resources.GetString("Label61.ToolTip"))
        '
        'RefPnBox
        '
        resources.ApplyResources(Me.RefPnBox, "RefPnBox")
        Me.RefPnBox.Name = "RefPnBox"
        Me.ToolTip1.SetToolTip(Me.RefPnBox, resources.GetString("RefPnBox.ToolTip"))
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.Name = "Label56"
        Me.ToolTip1.SetToolTip(Me.Label56, resources.GetString("Label56.ToolTip"))
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.Name = "Label57"
        Me.ToolTip1.SetToolTip(Me.Label57, resources.GetString("Label57.ToolTip"))
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label59)
        Me.Panel2.Controls.Add(Me.Label58)
        Me.Panel2.Controls.Add(Me.Ref1fBox)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.Name = "Label59"
        Me.ToolTip1.SetToolTip(Me.Label59, resources.GetString("Label59.ToolTip"))
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.Name = "Label58"
        Me.ToolTip1.SetToolTip(Me.Label58, resources.GetString("Label58.ToolTip"))
        '
        'Ref1fBox
        '
        resources.ApplyResources(Me.Ref1fBox, "Ref1fBox")
        Me.Ref1fBox.Name = "Ref1fBox"
        Me.ToolTipCP.SetToolTip(Me.Ref1fBox, resources.GetString("Ref1fBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.Ref1fBox, resources.GetString("Ref1fBox.ToolTip1"))
        '
        'Reff0Box
        '
        resources.ApplyResources(Me.Reff0Box, "Reff0Box")
        Me.Reff0Box.Name = "Reff0Box"
        Me.Reff0Box.ReadOnly = True
        Me.Reff0Box.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Reff0Box, resources.GetString("Reff0Box.ToolTip"))
        '
        'Label149
        '
        Me.Label149.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label149, "Label149")
        Me.Label149.Name = "Label149"
        Me.ToolTip1.SetToolTip(Me.Label149, resources.GetString("Label149.ToolTip"))
        '
        'Label150
        '
        Me.Label150.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label150, "Label150")
        Me.Label150.Name = "Label150"
        Me.ToolTip1.SetToolTip(Me.Label150, resources.GetString("Label150.ToolTip"))
        '
        'RefNoiseFloorBox
        '
        resources.ApplyResources(Me.RefNoiseFloorBox, "RefNoiseFloorBox")
        Me.RefNoiseFloorBox.Name = "RefNoiseFloorBox"
        Me.ToolTip1.SetToolTip(Me.RefNoiseFloorBox, resources.GetString("RefNoiseFloorBox.ToolTip"))
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.Name = "Label50"
        Me.ToolTip1.SetToolTip(Me.Label50, resources.GetString("Label50.ToolTip"))
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.Name = "Label55"
        Me.ToolTip1.SetToolTip(Me.Label55, resources.GetString("Label55.ToolTip"))
        '
        'VCOParamsTabPage
        '
        Me.VCOParamsTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.VCOParamsTabPage.Controls.Add(Me.Panel5)
        Me.VCOParamsTabPage.Controls.Add(Me.FvcoMaxDsgnBox)
        Me.VCOParamsTabPage.Controls.Add(Me.Label46)
        Me.VCOParamsTabPage.Controls.Add(Me.Label48)
        Me.VCOParamsTabPage.Controls.Add(Me.FvcoMinDsgnBox)
        Me.VCOParamsTabPage.Controls.Add(Me.Label18)
        Me.VCOParamsTabPage.Controls.Add(Me.Label17)
        resources.ApplyResources(Me.VCOParamsTabPage, "VCOParamsTabPage")
        Me.VCOParamsTabPage.Name = "VCOParamsTabPage"
        Me.ToolTip1.SetToolTip(Me.VCOParamsTabPage, resources.GetString("VCOParamsTabPage.ToolTip"))
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label44)
        Me.Panel5.Controls.Add(Me.KvcoMinLabel)
        Me.Panel5.Controls.Add(Me.KvcoMinDsgnBox)
        Me.Panel5.Controls.Add(Me.Label34)
        Me.Panel5.Controls.Add(Me.KvcoMaxLabel)
        Me.Panel5.Controls.Add(Me.KvcoMaxDsgnBox)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.Name = "Label44"
        Me.ToolTip1.SetToolTip(Me.Label44, resources.GetString("Label44.ToolTip"))
        '
        'KvcoMinLabel
        '
        resources.ApplyResources(Me.KvcoMinLabel, "KvcoMinLabel")
        Me.KvcoMinLabel.Name = "KvcoMinLabel"
        Me.ToolTip1.SetToolTip(Me.KvcoMinLabel, resources.GetString("KvcoMinLabel.ToolTip"))
        '
        'KvcoMinDsgnBox
        '
        resources.ApplyResources(Me.KvcoMinDsgnBox, "KvcoMinDsgnBox")
        Me.KvcoMinDsgnBox.Name = "KvcoMinDsgnBox"
        Me.ToolTip1.SetToolTip(Me.KvcoMinDsgnBox, resources.GetString("KvcoMinDsgnBox.ToolTip"))
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        Me.ToolTip1.SetToolTip(Me.Label34, resources.GetString("Label34.ToolTip"))
        '
        'KvcoMaxLabel
        '
        resources.ApplyResources(Me.KvcoMaxLabel, "KvcoMaxLabel")
        Me.KvcoMaxLabel.Name = "KvcoMaxLabel"
        Me.ToolTip1.SetToolTip(Me.KvcoMaxLabel, resources.GetString("KvcoMaxLabel.ToolTip"))
        '
        'KvcoMaxDsgnBox
        '
        resources.ApplyResources(Me.KvcoMaxDsgnBox, "KvcoMaxDsgnBox")
        Me.KvcoMaxDsgnBox.Name = "KvcoMaxDsgnBox"
        Me.ToolTip1.SetToolTip(Me.KvcoMaxDsgnBox, resources.GetString("KvcoMaxDsgnBox.ToolTip"))
        '
        'FvcoMaxDsgnBox
        '
        resources.ApplyResources(Me.FvcoMaxDsgnBox, "FvcoMaxDsgnBox")
        Me.FvcoMaxDsgnBox.Name = "FvcoMaxDsgnBox"
        Me.ToolTip1.SetToolTip(Me.FvcoMaxDsgnBox, resources.GetString("FvcoMaxDsgnBox.ToolTip"))
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.Name = "Label46"
        Me.ToolTip1.SetToolTip(Me.Label46, resources.GetString("Label46.ToolTip"))
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.Name = "Label48"
        Me.ToolTip1.SetToolTip(Me.Label48, resources.GetString("Label48.ToolTip"))
        '
        'FvcoMinDsgnBox
        '
        resources.ApplyResources(Me.FvcoMinDsgnBox, "FvcoMinDsgnBox")
        Me.FvcoMinDsgnBox.Name = "FvcoMinDsgnBox"
        Me.ToolTip1.SetToolTip(Me.FvcoMinDsgnBox, resources.GetString("FvcoMinDsgnBox.ToolTip"))
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        Me.ToolTip1.SetToolTip(Me.Label18, resources.GetString("Label18.ToolTip"))
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        Me.ToolTip1.SetToolTip(Me.Label17, resources.GetString("Label17.ToolTip"))
        '
        'VCOLmTabPage
        '
        Me.VCOLmTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.VCOLmTabPage.Controls.Add(Me.VCONoiseCheckBox)
        Me.VCOLmTabPage.Controls.Add(Me.VCOf0Box)
        Me.VCOLmTabPage.Controls.Add(Me.Label138)
        Me.VCOLmTabPage.Controls.Add(Me.Label139)
        Me.VCOLmTabPage.Controls.Add(Me.Panel4)
        Me.VCOLmTabPage.Controls.Add(Me.VCONoiseFloorBox)
        Me.VCOLmTabPage.Controls.Add(Me.Label68)
        Me.VCOLmTabPage.Controls.Add(Me.Label69)
        Me.VCOLmTabPage.Controls.Add(Me.Panel1)
        resources.ApplyResources(Me.VCOLmTabPage, "VCOLmTabPage")
        Me.VCOLmTabPage.Name = "VCOLmTabPage"
        Me.ToolTip1.SetToolTip(Me.VCOLmTabPage, resources.GetString("VCOLmTabPage.ToolTip"))
        '
        'VCONoiseCheckBox
        '
        resources.ApplyResources(Me.VCONoiseCheckBox, "VCONoiseCheckBox")
        Me.VCONoiseCheckBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VCONoiseCheckBox.Name = "VCONoiseCheckBox"
        Me.ToolTip1.SetToolTip(Me.VCONoiseCheckBox, resources.GetString("VCONoiseCheckBox.ToolTip"))
        Me.VCONoiseCheckBox.UseVisualStyleBackColor = True
        '
        'VCOf0Box
        '
        resources.ApplyResources(Me.VCOf0Box, "VCOf0Box")
        Me.VCOf0Box.Name = "VCOf0Box"
        Me.ToolTip1.SetToolTip(Me.VCOf0Box, resources.GetString("VCOf0Box.ToolTip"))
        '
        'Label138
        '
        Me.Label138.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label138, "Label138")
        Me.Label138.Name = "Label138"
        Me.ToolTip1.SetToolTip(Me.Label138, resources.GetString("Label138.ToolTip"))
        '
        'Label139
        '
        Me.Label139.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label139, "Label139")
        Me.Label139.Name = "Label139"
        Me.ToolTip1.SetToolTip(Me.Label139, resources.GetString("Label139.ToolTip"))
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.VCOFoffsetBox)
        Me.Panel4.Controls.Add(Me.Label62)
        Me.Panel4.Controls.Add(Me.Label63)
        Me.Panel4.Controls.Add(Me.VCOPnBox)
        Me.Panel4.Controls.Add(Me.Label66)
        Me.Panel4.Controls.Add(Me.Label67)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        '
        'VCOFoffsetBox
        '
        resources.ApplyResources(Me.VCOFoffsetBox, "VCOFoffsetBox")
        Me.VCOFoffsetBox.Name = "VCOFoffsetBox"
        Me.ToolTip1.SetToolTip(Me.VCOFoffsetBox, resources.GetString("VCOFoffsetBox.ToolTip"))
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.Name = "Label62"
        Me.ToolTip1.SetToolTip(Me.Label62, resources.GetString("Label62.ToolTip"))
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.Name = "Label63"
        Me.ToolTip1.SetToolTip(Me.Label63, resources.GetString("Label63.ToolTip"))
        '
        'VCOPnBox
        '
        resources.ApplyResources(Me.VCOPnBox, "VCOPnBox")
        Me.VCOPnBox.Name = "VCOPnBox"
        Me.ToolTip1.SetToolTip(Me.VCOPnBox, resources.GetString("VCOPnBox.ToolTip"))
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.Name = "Label66"
        Me.ToolTip1.SetToolTip(Me.Label66, resources.GetString("Label66.ToolTip"))
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.Name = "Label67"
        Me.ToolTip1.SetToolTip(Me.Label67, resources.GetString("Label67.ToolTip"))
        '
        'VCONoiseFloorBox
        '
        resources.ApplyResources(Me.VCONoiseFloorBox, "VCONoiseFloorBox")
        Me.VCONoiseFloorBox.Name = "VCONoiseFloorBox"
        Me.ToolTip1.SetToolTip(Me.VCONoiseFloorBox, resources.GetString("VCONoiseFloorBox.ToolTip"))
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.Name = "Label68"
        Me.ToolTip1.SetToolTip(Me.Label68, resources.GetString("Label68.ToolTip"))
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.Name = "Label69"
        Me.ToolTip1.SetToolTip(Me.Label69, resources.GetString("Label69.ToolTip"))
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label65)
        Me.Panel1.Controls.Add(Me.Label64)
        Me.Panel1.Controls.Add(Me.VCO1fBox)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.Name = "Label65"
        Me.ToolTip1.SetToolTip(Me.Label65, resources.GetString("Label65.ToolTip"))
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.Name = "Label64"
        Me.ToolTip1.SetToolTip(Me.Label64, resources.GetString("Label64.ToolTip"))
        '
        'VCO1fBox
        '
        resources.ApplyResources(Me.VCO1fBox, "VCO1fBox")
        Me.VCO1fBox.Name = "VCO1fBox"
        Me.ToolTipCP.SetToolTip(Me.VCO1fBox, resources.GetString("VCO1fBox.ToolTip"))
        Me.ToolTip1.SetToolTip(Me.VCO1fBox, resources.GetString("VCO1fBox.ToolTip1"))
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.ComputePlotButton)
        Me.GroupBox2.Controls.Add(Me.GroupBox15)
        Me.GroupBox2.Controls.Add(Me.NUMDsgnLockBox)
        Me.GroupBox2.Controls.Add(Me.RDsgnLockBox)
        Me.GroupBox2.Controls.Add(Me.NDsgnLockBox)
        Me.GroupBox2.Controls.Add(Me.LKWINDsgnLockBox)
        Me.GroupBox2.Controls.Add(Me.BDsgnLockBox)
        Me.GroupBox2.Controls.Add(Me.FILTDsgnLockBox)
        Me.GroupBox2.Controls.Add(Me.ODsgnLockBox)
        Me.GroupBox2.Controls.Add(Me.LKWINDsgnBox)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.ODsgnBox)
        Me.GroupBox2.Controls.Add(Me.SuggestButton)
        Me.GroupBox2.Controls.Add(Me.FILTDsgnBox)
        Me.GroupBox2.Controls.Add(Me.BDsgnBox)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.BDsgnLabel)
        Me.GroupBox2.Controls.Add(Me.Label86)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.NDsgnBox)
        Me.GroupBox2.Controls.Add(Me.Label83)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.NUMDsgnBox)
        Me.GroupBox2.Controls.Add(Me.RDsgnBox)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'ComputePlotButton
        '
        Me.ComputePlotButton.BackColor = System.Drawing.Color.Transparent
        Me.ComputePlotButton.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.ComputePlotButton, "ComputePlotButton")
        Me.ComputePlotButton.Name = "ComputePlotButton"
        Me.ToolTip1.SetToolTip(Me.ComputePlotButton, resources.GetString("ComputePlotButton.ToolTip"))
        Me.ComputePlotButton.UseVisualStyleBackColor = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.SeedDsgnLockBox)
        Me.GroupBox15.Controls.Add(Me.LDOVDsgnLockBox)
        Me.GroupBox15.Controls.Add(Me.DITHENDsgnLockBox)
        Me.GroupBox15.Controls.Add(Me.CPLEDsgnLockBox)
        Me.GroupBox15.Controls.Add(Me.INTNDsgnLockBox)
        Me.GroupBox15.Controls.Add(Me.LDOVDsgnBox)
        Me.GroupBox15.Controls.Add(Me.DITHENDsgnBox)
        Me.GroupBox15.Controls.Add(Me.CPLEDsgnBox)
        Me.GroupBox15.Controls.Add(Me.INTNDsgnBox)
        Me.GroupBox15.Controls.Add(Me.Label87)
        Me.GroupBox15.Controls.Add(Me.Label133)
        Me.GroupBox15.Controls.Add(Me.Label85)
        Me.GroupBox15.Controls.Add(Me.Label25)
        Me.GroupBox15.Controls.Add(Me.Label84)
        Me.GroupBox15.Controls.Add(Me.SeedDsgnBox)
        Me.GroupBox15.ForeColor = System.Drawing.Color.Maroon
        resources.ApplyResources(Me.GroupBox15, "GroupBox15")
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.TabStop = False
        '
        'SeedDsgnLockBox
        '
        resources.ApplyResources(Me.SeedDsgnLockBox, "SeedDsgnLockBox")
        Me.SeedDsgnLockBox.Name = "SeedDsgnLockBox"
        Me.SeedDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SeedDsgnLockBox, resources.GetString("SeedDsgnLockBox.ToolTip"))
        Me.SeedDsgnLockBox.UseVisualStyleBackColor = True
        '
        'LDOVDsgnLockBox
        '
        resources.ApplyResources(Me.LDOVDsgnLockBox, "LDOVDsgnLockBox")
        Me.LDOVDsgnLockBox.Name = "LDOVDsgnLockBox"
        Me.LDOVDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.LDOVDsgnLockBox, resources.GetString("LDOVDsgnLockBox.ToolTip"))
        Me.LDOVDsgnLockBox.UseVisualStyleBackColor = True
        '
        'DITHENDsgnLockBox
        '
        resources.ApplyResources(Me.DITHENDsgnLockBox, "DITHENDsgnLockBox")
        Me.DITHENDsgnLockBox.Name = "DITHENDsgnLockBox"
        Me.DITHENDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.DITHENDsgnLockBox, resources.GetString("DITHENDsgnLockBox.ToolTip"))
        Me.DITHENDsgnLockBox.UseVisualStyleBackColor = True
        '
        'CPLEDsgnLockBox
        '
        resources.ApplyResources(Me.CPLEDsgnLockBox, "CPLEDsgnLockBox")
        Me.CPLEDsgnLockBox.Name = "CPLEDsgnLockBox"
        Me.CPLEDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CPLEDsgnLockBox, resources.GetString("CPLEDsgnLockBox.ToolTip"))
        Me.CPLEDsgnLockBox.UseVisualStyleBackColor = True
        '
        'INTNDsgnLockBox
        '
        resources.ApplyResources(Me.INTNDsgnLockBox, "INTNDsgnLockBox")
        Me.INTNDsgnLockBox.Name = "INTNDsgnLockBox"
        Me.INTNDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.INTNDsgnLockBox, resources.GetString("INTNDsgnLockBox.ToolTip"))
        Me.INTNDsgnLockBox.UseVisualStyleBackColor = True
        '
        'LDOVDsgnBox
        '
        Me.LDOVDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.LDOVDsgnBox, "LDOVDsgnBox")
        Me.LDOVDsgnBox.FormattingEnabled = True
        Me.LDOVDsgnBox.Items.AddRange(New Object() {resources.GetString("LDOVDsgnBox.Items"), resources.GetString("LDOVDsgnBox.Items1"), resources.GetString("LDOVDsgnBox.Items2"), resources.GetString("LDOVDsgnBox.Items3"), resources.GetString("LDOVDsgnBox.Items4")})
        Me.LDOVDsgnBox.Name = "LDOVDsgnBox"
        Me.ToolTip1.SetToolTip(Me.LDOVDsgnBox, resources.GetString("LDOVDsgnBox.ToolTip"))
        '
        'DITHENDsgnBox
        '
        Me.DITHENDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.DITHENDsgnBox, "DITHENDsgnBox")
        Me.DITHENDsgnBox.FormattingEnabled = True
        Me.DITHENDsgnBox.Items.AddRange(New Object() {resources.GetString("DITHENDsgnBox.Items"), resources.GetString("DITHENDsgnBox.Items1")})
        Me.DITHENDsgnBox.Name = "DITHENDsgnBox"
        Me.ToolTip1.SetToolTip(Me.DITHENDsgnBox, resources.GetString("DITHENDsgnBox.ToolTip"))
        '
        'CPLEDsgnBox
        '
        Me.CPLEDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.CPLEDsgnBox, "CPLEDsgnBox")
        Me.CPLEDsgnBox.FormattingEnabled = True
        Me.CPLEDsgnBox.Items.AddRange(New Object() {resources.GetString("CPLEDsgnBox.Items"), resources.GetString("CPLEDsgnBox.Items1")})
        Me.CPLEDsgnBox.Name = "CPLEDsgnBox"
        Me.ToolTip1.SetToolTip(Me.CPLEDsgnBox, resources.GetString("CPLEDsgnBox.ToolTip"))
        '
        'INTNDsgnBox
        '
        Me.INTNDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.INTNDsgnBox, "INTNDsgnBox")
        Me.INTNDsgnBox.FormattingEnabled = True
        Me.INTNDsgnBox.Items.AddRange(New Object() {resources.GetString("INTNDsgnBox.Items"), resources.GetString("INTNDsgnBox.Items1")})
        Me.INTNDsgnBox.Name = "INTNDsgnBox"
        Me.ToolTip1.SetToolTip(Me.INTNDsgnBox, resources.GetString("INTNDsgnBox.ToolTip"))
        '
        'Label87
        '
        Me.Label87.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.Name = "Label87"
        '
        'Label133
        '
        Me.Label133.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label133, "Label133")
        Me.Label133.Name = "Label133"
        '
        'Label85
        '
        Me.Label85.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.Name = "Label85"
        '
        'Label25
        '
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'Label84
        '
        Me.Label84.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label84, "Label84")
        Me.Label84.Name = "Label84"
        '
        'SeedDsgnBox
        '
        resources.ApplyResources(Me.SeedDsgnBox, "SeedDsgnBox")
        Me.SeedDsgnBox.Name = "SeedDsgnBox"
        Me.ToolTip1.SetToolTip(Me.SeedDsgnBox, resources.GetString("SeedDsgnBox.ToolTip"))
        '
        'NUMDsgnLockBox
        '
        resources.ApplyResources(Me.NUMDsgnLockBox, "NUMDsgnLockBox")
        Me.NUMDsgnLockBox.Name = "NUMDsgnLockBox"
        Me.NUMDsgnLockBox.TabStop = False
        Me.NUMDsgnLockBox.UseVisualStyleBackColor = True
        '
        'RDsgnLockBox
        '
        resources.ApplyResources(Me.RDsgnLockBox, "RDsgnLockBox")
        Me.RDsgnLockBox.Name = "RDsgnLockBox"
        Me.RDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.RDsgnLockBox, resources.GetString("RDsgnLockBox.ToolTip"))
        Me.RDsgnLockBox.UseVisualStyleBackColor = True
        '
        'NDsgnLockBox
        '
        resources.ApplyResources(Me.NDsgnLockBox, "NDsgnLockBox")
        Me.NDsgnLockBox.Name = "NDsgnLockBox"
        Me.NDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.NDsgnLockBox, resources.GetString("NDsgnLockBox.ToolTip"))
        Me.NDsgnLockBox.UseVisualStyleBackColor = True
        '
        'LKWINDsgnLockBox
        '
        resources.ApplyResources(Me.LKWINDsgnLockBox, "LKWINDsgnLockBox")
        Me.LKWINDsgnLockBox.Name = "LKWINDsgnLockBox"
        Me.LKWINDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.LKWINDsgnLockBox, resources.GetString("LKWINDsgnLockBox.ToolTip"))
        Me.LKWINDsgnLockBox.UseVisualStyleBackColor = True
        '
        'BDsgnLockBox
        '
        resources.ApplyResources(Me.BDsgnLockBox, "BDsgnLockBox")
        Me.BDsgnLockBox.Name = "BDsgnLockBox"
        Me.BDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.BDsgnLockBox, resources.GetString("BDsgnLockBox.ToolTip"))
        Me.BDsgnLockBox.UseVisualStyleBackColor = True
        '
        'FILTDsgnLockBox
        '
        resources.ApplyResources(Me.FILTDsgnLockBox, "FILTDsgnLockBox")
        Me.FILTDsgnLockBox.Name = "FILTDsgnLockBox"
        Me.FILTDsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FILTDsgnLockBox, resources.GetString("FILTDsgnLockBox.ToolTip"))
        Me.FILTDsgnLockBox.UseVisualStyleBackColor = True
        '
        'ODsgnLockBox
        '
        resources.ApplyResources(Me.ODsgnLockBox, "ODsgnLockBox")
        Me.ODsgnLockBox.Name = "ODsgnLockBox"
        Me.ODsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ODsgnLockBox, resources.GetString("ODsgnLockBox.ToolTip"))
        Me.ODsgnLockBox.UseVisualStyleBackColor = True
        '
        'LKWINDsgnBox
        '
        Me.LKWINDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.LKWINDsgnBox, "LKWINDsgnBox")
        Me.LKWINDsgnBox.FormattingEnabled = True
        Me.LKWINDsgnBox.Items.AddRange(New Object() {resources.GetString("LKWINDsgnBox.Items"), resources.GetString("LKWINDsgnBox.Items1"), resources.GetString("LKWINDsgnBox.Items2"), resources.GetString("LKWINDsgnBox.Items3"), resources.GetString("LKWINDsgnBox.Items4"), resources.GetString("LKWINDsgnBox.Items5"), resources.GetString("LKWINDsgnBox.Items6"), resources.GetString("LKWINDsgnBox.Items7")})
        Me.LKWINDsgnBox.Name = "LKWINDsgnBox"
        Me.ToolTip1.SetToolTip(Me.LKWINDsgnBox, resources.GetString("LKWINDsgnBox.ToolTip"))
        '
        'Label31
        '
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        '
        'ODsgnBox
        '
        Me.ODsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ODsgnBox, "ODsgnBox")
        Me.ODsgnBox.FormattingEnabled = True
        Me.ODsgnBox.Items.AddRange(New Object() {resources.GetString("ODsgnBox.Items"), resources.GetString("ODsgnBox.Items1"), resources.GetString("ODsgnBox.Items2"), resources.GetString("ODsgnBox.Items3"), resources.GetString("ODsgnBox.Items4"), resources.GetString("ODsgnBox.Items5"), resources.GetString("ODsgnBox.Items6"), resources.GetString("ODsgnBox.Items7")})
        Me.ODsgnBox.Name = "ODsgnBox"
        Me.ToolTip1.SetToolTip(Me.ODsgnBox, resources.GetString("ODsgnBox.ToolTip"))
        '
        'SuggestButton
        '
        Me.SuggestButton.BackColor = System.Drawing.Color.Transparent
        Me.SuggestButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SuggestButton.Image = Global.DRARETRA.My.Resources.Resources.compute
        resources.ApplyResources(Me.SuggestButton, "SuggestButton")
        Me.SuggestButton.Name = "SuggestButton"
        Me.ToolTip1.SetToolTip(Me.SuggestButton, resources.GetString("SuggestButton.ToolTip"))
        Me.SuggestButton.UseVisualStyleBackColor = False
        '
        'FILTDsgnBox
        '
        Me.FILTDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.FILTDsgnBox, "FILTDsgnBox")
        Me.FILTDsgnBox.FormattingEnabled = True
        Me.FILTDsgnBox.Items.AddRange(New Object() {resources.GetString("FILTDsgnBox.Items"), resources.GetString("FILTDsgnBox.Items1"), resources.GetString("FILTDsgnBox.Items2"), resources.GetString("FILTDsgnBox.Items3")})
        Me.FILTDsgnBox.Name = "FILTDsgnBox"
        Me.ToolTip1.SetToolTip(Me.FILTDsgnBox, resources.GetString("FILTDsgnBox.ToolTip"))
        '
        'BDsgnBox
        '
        Me.BDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.BDsgnBox, "BDsgnBox")
        Me.BDsgnBox.FormattingEnabled = True
        Me.BDsgnBox.Items.AddRange(New Object() {resources.GetString("BDsgnBox.Items"), resources.GetString("BDsgnBox.Items1"), resources.GetString("BDsgnBox.Items2"), resources.GetString("BDsgnBox.Items3"), resources.GetString("BDsgnBox.Items4"), resources.GetString("BDsgnBox.Items5"), resources.GetString("BDsgnBox.Items6"), resources.GetString("BDsgnBox.Items7"), resources.GetString("BDsgnBox.Items8"), resources.GetString("BDsgnBox.Items9"), resources.GetString("BDsgnBox.Items10"), resources.GetString("BDsgnBox.Items11")})
        Me.BDsgnBox.Name = "BDsgnBox"
        Me.ToolTip1.SetToolTip(Me.BDsgnBox, resources.GetString("BDsgnBox.ToolTip"))
        '
        'Label26
        '
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'BDsgnLabel
        '
        Me.BDsgnLabel.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.BDsgnLabel, "BDsgnLabel")
        Me.BDsgnLabel.Name = "BDsgnLabel"
        '
        'Label86
        '
        Me.Label86.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.Name = "Label86"
        '
        'Label27
        '
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'NDsgnBox
        '
        resources.ApplyResources(Me.NDsgnBox, "NDsgnBox")
        Me.NDsgnBox.Name = "NDsgnBox"
        Me.ToolTip1.SetToolTip(Me.NDsgnBox, resources.GetString("NDsgnBox.ToolTip"))
        '
        'Label83
        '
        Me.Label83.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.Name = "Label83"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        '
        'NUMDsgnBox
        '
        resources.ApplyResources(Me.NUMDsgnBox, "NUMDsgnBox")
        Me.NUMDsgnBox.Name = "NUMDsgnBox"
        Me.ToolTip1.SetToolTip(Me.NUMDsgnBox, resources.GetString("NUMDsgnBox.ToolTip"))
        '
        'RDsgnBox
        '
        resources.ApplyResources(Me.RDsgnBox, "RDsgnBox")
        Me.RDsgnBox.Name = "RDsgnBox"
        Me.ToolTip1.SetToolTip(Me.RDsgnBox, resources.GetString("RDsgnBox.ToolTip"))
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.DesignPlotButton)
        Me.GroupBox3.Controls.Add(Me.LoopDesignButton)
        Me.GroupBox3.Controls.Add(Me.GroupBox16)
        Me.GroupBox3.Controls.Add(Me.KvcoCalcBox)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.IcpDsgnBox)
        Me.GroupBox3.Controls.Add(Me.Label39)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'DesignPlotButton
        '
        Me.DesignPlotButton.BackColor = System.Drawing.Color.Transparent
        Me.DesignPlotButton.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.DesignPlotButton, "DesignPlotButton")
        Me.DesignPlotButton.Name = "DesignPlotButton"
        Me.ToolTip1.SetToolTip(Me.DesignPlotButton, resources.GetString("DesignPlotButton.ToolTip"))
        Me.DesignPlotButton.UseVisualStyleBackColor = False
        '
        'LoopDesignButton
        '
        Me.LoopDesignButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LoopDesignButton.Image = Global.DRARETRA.My.Resources.Resources.filter
        resources.ApplyResources(Me.LoopDesignButton, "LoopDesignButton")
        Me.LoopDesignButton.Name = "LoopDesignButton"
        Me.ToolTip1.SetToolTip(Me.LoopDesignButton, resources.GetString("LoopDesignButton.ToolTip"))
        Me.LoopDesignButton.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.Label43)
        Me.GroupBox16.Controls.Add(Me.Label144)
        Me.GroupBox16.Controls.Add(Me.Label145)
        Me.GroupBox16.Controls.Add(Me.Label101)
        Me.GroupBox16.Controls.Add(Me.Label42)
        Me.GroupBox16.Controls.Add(Me.L1DsgnLockBox)
        Me.GroupBox16.Controls.Add(Me.Label100)
        Me.GroupBox16.Controls.Add(Me.Label41)
        Me.GroupBox16.Controls.Add(Me.Label143)
        Me.GroupBox16.Controls.Add(Me.Label99)
        Me.GroupBox16.Controls.Add(Me.Label36)
        Me.GroupBox16.Controls.Add(Me.C3DsgnBox)
        Me.GroupBox16.Controls.Add(Me.L1DsgnBox)
        Me.GroupBox16.Controls.Add(Me.CpDsgnBox)
        Me.GroupBox16.Controls.Add(Me.Label142)
        Me.GroupBox16.Controls.Add(Me.Label98)
        Me.GroupBox16.Controls.Add(Me.Label37)
        Me.GroupBox16.Controls.Add(Me.R2DsgnBox)
        Me.GroupBox16.Controls.Add(Me.C2DsgnBox)
        Me.GroupBox16.Controls.Add(Me.CiDsgnBox)
        Me.GroupBox16.Controls.Add(Me.Label97)
        Me.GroupBox16.Controls.Add(Me.Label38)
        Me.GroupBox16.Controls.Add(Me.R1DsgnBox)
        Me.GroupBox16.Controls.Add(Me.RzDsgnBox)
        Me.GroupBox16.ForeColor = System.Drawing.Color.Maroon
        resources.ApplyResources(Me.GroupBox16, "GroupBox16")
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.TabStop = False
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Name = "Label43"
        '
        'Label144
        '
        resources.ApplyResources(Me.Label144, "Label144")
        Me.Label144.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label144.Name = "Label144"
        '
        'Label145
        '
        resources.ApplyResources(Me.Label145, "Label145")
        Me.Label145.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label145.Name = "Label145"
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.Name = "Label101"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Name = "Label42"
        '
        'L1DsgnLockBox
        '
        resources.ApplyResources(Me.L1DsgnLockBox, "L1DsgnLockBox")
        Me.L1DsgnLockBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.L1DsgnLockBox.Name = "L1DsgnLockBox"
        Me.L1DsgnLockBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.L1DsgnLockBox, resources.GetString("L1DsgnLockBox.ToolTip"))
        Me.L1DsgnLockBox.UseVisualStyleBackColor = True
        '
        'Label100
        '
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label100.Name = "Label100"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Name = "Label41"
        '
        'Label143
        '
        Me.Label143.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label143, "Label143")
        Me.Label143.Name = "Label143"
        '
        'Label99
        '
        Me.Label99.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.Name = "Label99"
        '
        'Label36
        '
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'C3DsgnBox
        '
        resources.ApplyResources(Me.C3DsgnBox, "C3DsgnBox")
        Me.C3DsgnBox.Name = "C3DsgnBox"
        Me.ToolTip1.SetToolTip(Me.C3DsgnBox, resources.GetString("C3DsgnBox.ToolTip"))
        '
        'L1DsgnBox
        '
        resources.ApplyResources(Me.L1DsgnBox, "L1DsgnBox")
        Me.L1DsgnBox.Name = "L1DsgnBox"
        Me.ToolTip1.SetToolTip(Me.L1DsgnBox, resources.GetString("L1DsgnBox.ToolTip"))
        '
        'CpDsgnBox
        '
        resources.ApplyResources(Me.CpDsgnBox, "CpDsgnBox")
        Me.CpDsgnBox.Name = "CpDsgnBox"
        Me.ToolTip1.SetToolTip(Me.CpDsgnBox, resources.GetString("CpDsgnBox.ToolTip"))
        '
        'Label142
        '
        Me.Label142.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label142, "Label142")
        Me.Label142.Name = "Label142"
        '
        'Label98
        '
        Me.Label98.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.Name = "Label98"
        '
        'Label37
        '
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        '
        'R2DsgnBox
        '
        resources.ApplyResources(Me.R2DsgnBox, "R2DsgnBox")
        Me.R2DsgnBox.Name = "R2DsgnBox"
        Me.ToolTip1.SetToolTip(Me.R2DsgnBox, resources.GetString("R2DsgnBox.ToolTip"))
        '
        'C2DsgnBox
        '
        resources.ApplyResources(Me.C2DsgnBox, "C2DsgnBox")
        Me.C2DsgnBox.Name = "C2DsgnBox"
        Me.ToolTip1.SetToolTip(Me.C2DsgnBox, resources.GetString("C2DsgnBox.ToolTip"))
        '
        'CiDsgnBox
        '
        resources.ApplyResources(Me.CiDsgnBox, "CiDsgnBox")
        Me.CiDsgnBox.Name = "CiDsgnBox"
        Me.ToolTip1.SetToolTip(Me.CiDsgnBox, resources.GetString("CiDsgnBox.ToolTip"))
        '
        'Label97
        '
        Me.Label97.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label97, "Label97")
        Me.Label97.Name = "Label97"
        '
        'Label38
        '
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Name = "Label38"
        '
        'R1DsgnBox
        '
        resources.ApplyResources(Me.R1DsgnBox, "R1DsgnBox")
        Me.R1DsgnBox.Name = "R1DsgnBox"
        Me.ToolTip1.SetToolTip(Me.R1DsgnBox, resources.GetString("R1DsgnBox.ToolTip"))
        '
        'RzDsgnBox
        '
        resources.ApplyResources(Me.RzDsgnBox, "RzDsgnBox")
        Me.RzDsgnBox.Name = "RzDsgnBox"
        Me.ToolTip1.SetToolTip(Me.RzDsgnBox, resources.GetString("RzDsgnBox.ToolTip"))
        '
        'KvcoCalcBox
        '
        Me.KvcoCalcBox.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.KvcoCalcBox, "KvcoCalcBox")
        Me.KvcoCalcBox.Name = "KvcoCalcBox"
        Me.KvcoCalcBox.ReadOnly = True
        Me.KvcoCalcBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.KvcoCalcBox, resources.GetString("KvcoCalcBox.ToolTip"))
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Name = "Label35"
        '
        'Label45
        '
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.Name = "Label45"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Name = "Label40"
        '
        'IcpDsgnBox
        '
        Me.IcpDsgnBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.IcpDsgnBox, "IcpDsgnBox")
        Me.IcpDsgnBox.FormattingEnabled = True
        Me.IcpDsgnBox.Items.AddRange(New Object() {resources.GetString("IcpDsgnBox.Items"), resources.GetString("IcpDsgnBox.Items1"), resources.GetString("IcpDsgnBox.Items2"), resources.GetString("IcpDsgnBox.Items3"), resources.GetString("IcpDsgnBox.Items4"), resources.GetString("IcpDsgnBox.Items5"), resources.GetString("IcpDsgnBox.Items6"), resources.GetString("IcpDsgnBox.Items7")})
        Me.IcpDsgnBox.Name = "IcpDsgnBox"
        Me.ToolTip1.SetToolTip(Me.IcpDsgnBox, resources.GetString("IcpDsgnBox.ToolTip"))
        '
        'Label39
        '
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Name = "Label39"
        '
        'SimTabPage
        '
        Me.SimTabPage.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.SimTabPage, "SimTabPage")
        Me.SimTabPage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SimTabPage.Controls.Add(Me.plotChart1)
        Me.SimTabPage.Controls.Add(Me.GroupBox5)
        Me.SimTabPage.Controls.Add(Me.PlotButton)
        Me.SimTabPage.Controls.Add(Me.OutputGroupBox)
        Me.SimTabPage.Controls.Add(Me.GroupBox4)
        Me.SimTabPage.Name = "SimTabPage"
        Me.SimTabPage.UseVisualStyleBackColor = True
        '
        'TextAnnotation8
        '
        TextAnnotation8.Alignment = System.Drawing.ContentAlignment.BottomLeft
        TextAnnotation8.AnchorAlignment = System.Drawing.ContentAlignment.MiddleCenter
        TextAnnotation8.Height = 5.0R
        TextAnnotation8.Name = "pointText"
        TextAnnotation8.Text = "(0.0, 0.0)"
        TextAnnotation8.Visible = False
        TextAnnotation8.Width = 20.0R
        TextAnnotation8.X = 0.5R
        TextAnnotation8.Y = 94.5R
        '
        'TextAnnotation9
        '
        TextAnnotation9.Alignment = System.Drawing.ContentAlignment.TopLeft
        TextAnnotation9.Height = 5.0R
        TextAnnotation9.Name = "statFreq"
        TextAnnotation9.Text = "1234.5678"
        TextAnnotation9.Visible = False
        TextAnnotation9.Width = 14.0R
        TextAnnotation9.X = 85.5R
        TextAnnotation9.Y = 0.5R
        '
        'TextAnnotation10
        '
        TextAnnotation10.Alignment = System.Drawing.ContentAlignment.TopLeft
        TextAnnotation10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        TextAnnotation10.Height = 10.0R
        TextAnnotation10.Name = "statTitle"
        TextAnnotation10.Text = "DSB Noise"
        TextAnnotation10.Width = 100.0R
        TextAnnotation10.X = 0.0R
        TextAnnotation10.Y = 0.0R
        '
        'TextAnnotation11
        '
        TextAnnotation11.Alignment = System.Drawing.ContentAlignment.TopLeft
        TextAnnotation11.Height = 80.0R
        TextAnnotation11.IsMultiline = True
        TextAnnotation11.Name = "statData"
        TextAnnotation11.Text = "statData"
        TextAnnotation11.Width = 100.0R
        TextAnnotation11.X = 0.0R
        TextAnnotation11.Y = 10.5R
        '
        'Annotation1
        '
        Annotation1.Annotations.Add(TextAnnotation10)
        Annotation1.Annotations.Add(TextAnnotation11)
        Annotation1.Height = 40.0R
        Annotation1.Name = "statGroup"
        Annotation1.Visible = False
        Annotation1.Width = 14.0R
        Annotation1.X = 85.5R
        Annotation1.Y = 5.8R
        '
        'plotChart1
        '
        Me.plotChart1.Annotations.Add(TextAnnotation8)
        Me.plotChart1.Annotations.Add(TextAnnotation9)
        Me.plotChart1.Annotations.Add(Annotation1)
        Me.plotChart1.BorderlineColor = System.Drawing.Color.Transparent
        ChartArea8.AxisX.IsLabelAutoFit = False
        ChartArea8.AxisX.LabelAutoFitMaxFontSize = 9
        ChartArea8.AxisX.LabelAutoFitMinFontSize = 7
        ChartArea8.AxisX.MajorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea8.AxisX.MinorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea8.AxisX.Title = "Offset Frequency (Hz)"
        ChartArea8.AxisX2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea8.AxisY.IsLabelAutoFit = False
        ChartArea8.AxisY.LabelAutoFitMaxFontSize = 9
        ChartArea8.AxisY.LabelAutoFitMinFontSize = 7
        ChartArea8.AxisY.LabelStyle.Format = "0.#"
        ChartArea8.AxisY.MajorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea8.AxisY.MinorGrid.LineColor = System.Drawing.Color.Silver
        ChartArea8.AxisY.MinorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        ChartArea8.AxisY.TextOrientation = System.Windows.Forms.DataVisualization.Charting.TextOrientation.Rotated270
        ChartArea8.AxisY.Title = "( dBc )"
        ChartArea8.AxisY2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea8.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea8.CursorX.AutoScroll = False
        ChartArea8.CursorX.Interval = 0.05R
        ChartArea8.CursorX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea8.CursorY.AutoScroll = False
        ChartArea8.CursorY.Interval = 0.05R
        ChartArea8.CursorY.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea8.InnerPlotPosition.Auto = False
        ChartArea8.InnerPlotPosition.Height = 79.0!
        ChartArea8.InnerPlotPosition.Width = 89.0!
        ChartArea8.InnerPlotPosition.X = 11.0!
        ChartArea8.InnerPlotPosition.Y = 9.0!
        ChartArea8.Name = "ChartArea1"
        ChartArea8.Position.Auto = False
        ChartArea8.Position.Height = 100.0!
        ChartArea8.Position.Width = 83.0!
        Me.plotChart1.ChartAreas.Add(ChartArea8)
        Me.plotChart1.Cursor = System.Windows.Forms.Cursors.Cross
        Legend8.Alignment = System.Drawing.StringAlignment.Center
        Legend8.BorderColor = System.Drawing.Color.DarkGray
        Legend8.DockedToChartArea = "ChartArea1"
        Legend8.Enabled = False
        Legend8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.3!)
        Legend8.IsDockedInsideChartArea = False
        Legend8.IsTextAutoFit = False
        Legend8.Name = "Legend1"
        Legend8.TableStyle = System.Windows.Forms.DataVisualization.Charting.LegendTableStyle.Tall
        Me.plotChart1.Legends.Add(Legend8)
        resources.ApplyResources(Me.plotChart1, "plotChart1")
        Me.plotChart1.Name = "plotChart1"
        Series88.BorderWidth = 3
        Series88.ChartArea = "ChartArea1"
        Series88.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series88.Color = System.Drawing.Color.Red
        Series88.IsVisibleInLegend = False
        Series88.Legend = "Legend1"
        Series88.Name = "series0"
        Series89.BorderWidth = 3
        Series89.ChartArea = "ChartArea1"
        Series89.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series89.Color = System.Drawing.Color.Blue
        Series89.Legend = "Legend1"
        Series89.Name = "series1"
        Series90.BorderWidth = 3
        Series90.ChartArea = "ChartArea1"
        Series90.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series90.Color = System.Drawing.Color.Magenta
        Series90.Legend = "Legend1"
        Series90.Name = "series2"
        Series91.BorderWidth = 3
        Series91.ChartArea = "ChartArea1"
        Series91.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series91.Color = System.Drawing.Color.Cyan
        Series91.Legend = "Legend1"
        Series91.Name = "series3"
        Series92.BorderWidth = 3
        Series92.ChartArea = "ChartArea1"
        Series92.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series92.Color = System.Drawing.Color.Green
        Series92.Legend = "Legend1"
        Series92.Name = "series4"
        Series93.BorderWidth = 0
        Series93.ChartArea = "ChartArea1"
        Series93.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series93.IsVisibleInLegend = False
        Series93.Legend = "Legend1"
        Series93.Name = "axisX"
        Me.plotChart1.Series.Add(Series88)
        Me.plotChart1.Series.Add(Series89)
        Me.plotChart1.Series.Add(Series90)
        Me.plotChart1.Series.Add(Series91)
        Me.plotChart1.Series.Add(Series92)
        Me.plotChart1.Series.Add(Series93)
        Me.ToolTip1.SetToolTip(Me.plotChart1, resources.GetString("plotChart1.ToolTip"))
    End Sub

End Class
