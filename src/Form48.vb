' Declares the controls of a Windows Forms window and a set of public fields that hold form-wide
' state. The controls include menu items, file dialogs, text boxes on tab pages, option buttons, a
' list view and a chart. Every control field is Friend WithEvents, so any procedure whose Handles
' clause names it is wired up as soon as a control instance is assigned to the field. The Public
' fields have no initializers: the Booleans start False, status starts at 0, and the two Double
' arrays start as Nothing.
Imports System.Net.NetworkInformation
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form48
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Menu item fields declared WithEvents. If one of these fields is given a new item,
    ''' Handles-clause handlers are detached from the old item and attached to the new one, so a
    ''' click only reaches those handlers through the item the field currently holds.
    ''' </summary>
    Friend WithEvents ToolStripPart482 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripPart481 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripPart47 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The three SaveFileDialog fields and two OpenFileDialog fields are separate instances.
    ''' Settings such as Filter, InitialDirectory or the last FileName chosen in one dialog do not
    ''' carry over to another.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' A single ToolTip component can supply tip text for any number of controls on the form
    ''' through its SetToolTip method, so each control does not need its own tooltip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LoopTabPage As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents NDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents RDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents FstepDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents FrfDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents FrefDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents BDsgnLabel As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents BWDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents BWDsgnLabel As System.Windows.Forms.Label
    Friend WithEvents BWCalcBox As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents FpfdDsgnLabel As System.Windows.Forms.Label
    Friend WithEvents FpfdCalcBox As System.Windows.Forms.TextBox
    Friend WithEvents SuggestButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents CpDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents CiDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents RzDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents XscaleGraphBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents PointsGraphBox As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents StopGraphBox As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents StartGraphBox As System.Windows.Forms.TextBox
    Friend WithEvents OutputGroupBox As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' RadioButtons in the same container act as one group: checking one clears the others in that
    ''' container. That means at most one button per container is checked at any time.
    ''' </summary>
    Friend WithEvents RefNoiseButton As System.Windows.Forms.RadioButton
    Friend WithEvents ClosedLoopButton As System.Windows.Forms.RadioButton
    Friend WithEvents OpenLoopButton As System.Windows.Forms.RadioButton
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents KvcoMinLabel As System.Windows.Forms.Label
    Friend WithEvents KvcoMinDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents KvcoMaxLabel As System.Windows.Forms.Label
    Friend WithEvents KvcoMaxDsgnBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Controls on a TabPage that is not selected still exist and keep their values, so code can
    ''' read or set those text boxes whichever tab is showing.
    ''' </summary>
    Friend WithEvents DesignTabControl As System.Windows.Forms.TabControl
    Friend WithEvents FreqTabPage As System.Windows.Forms.TabPage
    Friend WithEvents VCOParamsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents FvcoMaxDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents CPLEDsgnBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents BWNoiseDsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents VCOf0Box As System.Windows.Forms.TextBox
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LmNormFracBox As System.Windows.Forms.TextBox
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents ToolStripPart484 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents C3DsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents R2DsgnBox As System.Windows.Forms.TextBox
    Friend WithEvents Reff0Box As System.Windows.Forms.TextBox
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' In Details view, a ListViewItem shows its own text under the first column and its subitems
    ''' under the columns after it. With four ColumnHeader fields declared, an item needs up to
    ''' three subitems to fill every column.
    ''' </summary>
    Friend WithEvents BWfracnListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DesignAllFiltsButton As System.Windows.Forms.Button
    Friend WithEvents LmNorm1fBox As System.Windows.Forms.TextBox
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    ''' <summary>
    ''' A LineShape from the Visual Basic Power Packs is drawn only inside a ShapeContainer, so the
    ''' two are declared together. Loading the form at run time needs that Power Packs library.
    ''' </summary>
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    ''' <summary>
    ''' The type is fully qualified, so it resolves without the Charting import. The chart draws
    ''' only the points held in its Series collection, and with no series or points it shows an
    ''' empty plot area.
    ''' </summary>
    Friend WithEvents plotChart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents TabsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TcalCalcLabel As System.Windows.Forms.Label
    Friend WithEvents TcalCalcUnitsLabel As System.Windows.Forms.Label
    Friend WithEvents TcalCalcBox As System.Windows.Forms.TextBox
    Friend WithEvents ImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents RefNoiseCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ImportRefNoiseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportVCONoiseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VCONoiseCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ExportRefNoiseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportVCONoiseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportTotalNoiseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents setFileMsgTextBox As System.Windows.Forms.TextBox
    Friend WithEvents setFileMsgSaveButton As System.Windows.Forms.Button
    Friend WithEvents OBDEREN6947QSGMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DRARETRAQSGMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComputePlotButton As System.Windows.Forms.Button
    Friend WithEvents DesignPlotButton As System.Windows.Forms.Button
    Friend WithEvents ExportRegsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog3 As System.Windows.Forms.SaveFileDialog

#Region "Variables"

    ''' <summary>
    ''' A 64-bit integer that starts at 0 until assigned. Because it is Public, any code holding a
    ''' reference to the form can read or overwrite it.
    ''' </summary>
    Public status As Long
    Public hexView As Boolean
    Public hiddenHexView As Boolean
    ''' <summary>
    ''' A plain Boolean field: setting it raises nothing and does not by itself stop any event from
    ''' firing. It only has an effect where handler code reads it and returns early.
    ''' </summary>
    Public SuspendEvents As Boolean
    Public is48 As Boolean
    Public isPic48 As Boolean

    ''' <summary>
    ''' Public, starts False, and changes only through an explicit assignment from code that can
    ''' reach the form.
    ''' </summary>
    Public isBode As Boolean

    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until code allocates it with ReDim or New.
    ''' Indexing it or reading its Length before then throws a NullReferenceException.
    ''' </summary>
    Public minOSR() As Double
    ''' <summary>
    ''' These four Boolean flags start False and change only when code assigns them. Nothing in
    ''' their declaration ties them to keyboard or mouse activity on any control.
    ''' </summary>
    Public NBoxPress As Boolean
    Public NUMBoxPress As Boolean
    Public RBoxPress As Boolean
    Public SEEDBoxPress As Boolean
    Public VCOBoxPress As Boolean
    Public badDLL As Boolean
    ''' <summary>
    ''' Like minOSR, this array is Nothing until allocated. An IsNot Nothing test guards any read
    ''' made before the first allocation, and ReDim without Preserve discards values already stored.
    ''' </summary>
    Public optLBWkHz() As Double
#End Region

End Class
