Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test code on one UI thread with its own message loop, where the program's form lives.
''' A timer on that thread answers each modal window the program opens and keeps what it said in
''' Messages.
''' </summary>
Friend NotInheritable Class UI

    Private Shared marshal As Control
    Private Shared ReadOnly startLock As New Object
    Friend Shared ReadOnly Messages As New List(Of String)
    ''' <summary>The status bar's text once the main form was made.</summary>
    Friend Shared StartStatus As String

    Private Shared Sub Start()
        SyncLock startLock
            If marshal IsNot Nothing Then Return
            Dim started As New ManualResetEventSlim(False)
            Dim made As Control = Nothing
            Dim t As New Thread(
                Sub()
                    made = New Control()
                    made.CreateControl()
                    Dim closer As New System.Windows.Forms.Timer With {.Interval = 100}
                    AddHandler closer.Tick, AddressOf AnswerDialogs
                    closer.Start()
                    started.Set()
                    Application.Run()
                End Sub)
            t.SetApartmentState(ApartmentState.STA)
            t.IsBackground = True
            t.Start()
            started.Wait()
            marshal = made
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() marshal.Invoke(New MethodInvoker(AddressOf Application.ExitThread))
        End SyncLock
    End Sub

    ''' <summary>The program's main form, made the way the program makes it, and shown.</summary>
    Friend Shared ReadOnly Property Main As Form48
        Get
            Return Run(Function()
                           Dim f As Form48 = Global.DRARETRA.My.MyProject.Forms.Form48
                           If StartStatus Is Nothing Then StartStatus = f.ToolStripStatusText.Text
                           If Not f.Visible Then f.Show()
                           Return f
                       End Function)
        End Get
    End Property

    Friend Shared Sub Run(action As Action)
        Run(Function()
                action()
                Return True
            End Function)
    End Sub

    Friend Shared Function Run(Of T)(work As Func(Of T)) As T
        Start()
        Dim result As T, failure As Exception = Nothing
        marshal.Invoke(New MethodInvoker(
            Sub()
                Try
                    result = work()
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub))
        If failure IsNot Nothing Then Throw New TargetInvocationException(failure)
        Return result
    End Function

    ''' <summary>Brings the tab pages that hold the control to the front, as a user does to reach it.</summary>
    Friend Shared Sub Reach(c As Control)
        Dim p As Control = c.Parent
        Do While p IsNot Nothing
            If TypeOf p Is TabPage Then DirectCast(p.Parent, TabControl).SelectedTab = DirectCast(p, TabPage)
            p = p.Parent
        Loop
    End Sub

    ''' <summary>Clicks a button the way a user does: on its page.</summary>
    Friend Shared Sub Press(b As Button)
        Reach(b)
        b.PerformClick()
    End Sub

    ''' <summary>Raises an event the way the control itself does, through its protected On... method.</summary>
    Friend Shared Sub Raise(target As Object, onEvent As String, e As EventArgs)
        target.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    ''' <summary>The chip's register r as the board holds it now.</summary>
    Friend Shared Function ChipReg(f As Form48, r As Byte) As Byte
        f.Regs6948.AutoRead = False
        Assert.Equal(0, f.Regs6948.readRegs(r, r, False, False))
        Return f.Regs6948.regs(r)
    End Function

    ''' <summary>The design of a new start, as Suggest makes it.</summary>
    Friend Shared Sub DefaultDesign(f As Form48)
        Global.DRARETRA.settings.initVarSettings(f.settings, f.dC)
        Press(f.SuggestButton)
    End Sub

    ''' <summary>Messages shown while work ran.</summary>
    Friend Shared Function Said(work As Action) As List(Of String)
        Dim before As Integer = Messages.Count
        Run(work)
        Return Messages.Skip(before).ToList()
    End Function

    Private Shared Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.Modal Then
                Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(If(text IsNot Nothing, CStr(text.GetValue(f)), If(f.Text <> "", f.Text, f.GetType().Name)))
                f.DialogResult = DialogResult.OK
            End If
        Next
    End Sub

End Class
