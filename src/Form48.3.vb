' Constructs the main form and checks the attached hardware before the user sees it. SuspendEvents
' is held True only while the designer controls and initVars are set up. DLL detection, a register
' read and an identity-string check each feed one shared status code. That code picks the
' status-bar text and the message box shown. Last, the DC590 box is refreshed and a file named on
' the command line, if any, is opened.
Imports DRARETRA.devConst
Imports DRARETRA.Utilities
Imports FracNWizard.plotSettings
Imports System.Windows.Forms.DataVisualization.Charting
Imports DRARETRA.settings


Partial Public Class Form48

    Inherits System.Windows.Forms.Form

    Friend dC As New devConst
    Friend WithEvents Regs6948 As New DRARETRA
    Dim regBoxes As New List(Of TextBox)
    Dim bitBoxes As New List(Of TextBox)
    Dim partMenuBoxes As New List(Of ToolStripMenuItem)
    Dim DC590MenuBoxes As New List(Of ToolStripMenuItem)
    Dim filterTypeButtons As New List(Of RadioButton)
    Dim plot As New plotting.plotFuncs
    ''' <summary>
    ''' Seven elements, indices 0 to 6.
    ''' </summary>
    Friend LmOD(6) As Double


    ''' <summary>
    ''' Only the first command-line argument is used, passed as a path to the file-dialog handler
    ''' with Nothing for sender and event args; any further arguments are ignored.
    ''' </summary>
    Public Sub readLineArgs()

        Dim numArgs As Integer
        numArgs = My.Application.CommandLineArgs.Count

        If numArgs > 0 Then
            Dim FilePath As String = My.Application.CommandLineArgs(0)
            OpenFileDialog1_FileOk(Nothing, Nothing, FilePath)
        End If
    End Sub

    Friend settings As New settings.settingsClass



    Sub New()
        SuspendEvents = True

        ' This call is required by the designer.
        InitializeComponent()
        ToolStripStatusText.Text = "Initializing..."

        ' Add any initialization after the InitializeComponent() call.

        initVars()

        SuspendEvents = False

        ''detect current regs
        badDLL = Not Regs6948.detectDLL

        ' With the DLL missing, the register read is skipped and status is forced to -4 after the
        ' disable item is clicked.
        If badDLL Then
            DisableToolStripMenuItem.PerformClick()
            status = -4
        Else
            ToolStripStatusText.Text = "Reading registers..."
            status = Regs6948.readRegs(0, 14, False, False)
        End If

        'short circuit if it failed to talk to the chip
        Dim Msg As String
        With Regs6948
            ' The identity check runs only for a status of exactly 0; a positive status skips it
            ' and still reaches the success branch, since only negative values count as errors.
            If status = 0 Then

                Msg = .EE590(.addr590)

                Dim MsgL As String
                ' Only the first Len("OBDEREN6947") = 12 characters are compared. Any name
                ' starting with "OBDEREN6947" passes, but "DRARETRA" passes only when the whole
                ' name is exactly those 8 characters.
                MsgL = Strings.Left(Msg, Len("OBDEREN6947"))
                If Not (MsgL = "OBDEREN6947" Or MsgL = "DRARETRA") Then
                    status = -3
                End If


            End If
        End With


        ' A negative status other than -1 to -4 matches no branch, so no message appears and the
        ' status bar keeps "Reading registers...".
        If status < 0 Then
            If status = -1 Or status = -2 Then
                ToolStripStatusText.Text = "Initialized.  DC590 not found."
                MsgBox("A DC590 was not found.")
            ElseIf status = -3 Then
                ToolStripStatusText.Text = "Initialized.  DC590 found.  OBDEREN694x NOT found."
                MsgBox("  A DC590 was found, but" + vbCrLf + "an OBDEREN694x was NOT found.")
            ElseIf status = -4 Then
                ToolStripStatusText.Text = "Initialized.  DC590 drivers not found."
                Msg = _
                "             DC590 drivers not found." & vbCrLf & vbCrLf & _
                "Attach DC590 to complete driver installation." & vbCrLf & _
                "Re-Install FracNWizard if still not successful."
                MsgBox(Msg)
            End If

        Else
            ToolStripStatusText.Text = "Initialized.  DC590 found.  OBDEREN694x found."
            MsgBox("A DC590 and OBDEREN694x were found!")

        End If

        ' Runs whatever the detection outcome; because MsgBox is modal, the command-line file
        ' opens only after the user dismisses the dialog.
        updateDC590Box()

        readLineArgs()

    End Sub

#Region " TextBoxes and Work Area Routines "

#End Region

End Class
