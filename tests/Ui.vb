Imports System.Threading

''' <summary>
''' Runs the program's windows on one UI thread, as the program does, and answers the dialogs and
''' message boxes that the code opens modally.
''' </summary>
Public Module Ui

    Private ReadOnly started As New ManualResetEventSlim(False)
    Private host As Control
    Private poll As System.Windows.Forms.Timer
    Private ReadOnly answers As New List(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    ''' <summary>The texts of the message boxes closed since the last Clear.</summary>
    Public ReadOnly Messages As New List(Of String)

    Private Sub Start()
        SyncLock answers
            If host IsNot Nothing Then Return
            Dim t As New Thread(
                Sub()
                    ' As the program's start does before its first window.
                    GlobalMessages.SetDictionary()
                    host = New Control()
                    host.CreateControl()
                    poll = New System.Windows.Forms.Timer With {.Interval = 50}
                    AddHandler poll.Tick, AddressOf Answer
                    poll.Start()
                    started.Set()
                    Application.Run()
                End Sub) With {.IsBackground = True}
            t.SetApartmentState(ApartmentState.STA)
            t.Start()
        End SyncLock
        started.Wait()
    End Sub

    ''' <summary>Runs action on the UI thread and waits for it; an exception is thrown here.</summary>
    Public Sub Run(action As Action)
        Start()
        Dim failure As Exception = Nothing
        host.Invoke(Sub()
                        Try
                            action()
                        Catch ex As Exception
                            failure = ex
                        End Try
                    End Sub)
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Public Function Run(Of T)(func As Func(Of T)) As T
        Dim result As T
        Run(Sub() result = func())
        Return result
    End Function

    ''' <summary>The next visible form of type TForm that opens gets answered by action.</summary>
    Public Sub OnShown(Of TForm As Form)(action As Action(Of TForm))
        SyncLock answers
            answers.Add(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(
                Function(f) TypeOf f Is TForm, Sub(f) action(DirectCast(f, TForm))))
        End SyncLock
    End Sub

    ''' <summary>The main window, shown as the program shows it behind the activation check.</summary>
    Public Function ShowMain() As FormMain
        Return Run(Function()
                       Dim f = Global.PC_Count.My.MyProject.Forms.FormMain
                       If Not f.Visible Then
                           ' The main window polls the scale as long as it is open, each poll on a new
                           ' thread; one falling while the runtime shuts down fails the whole run under
                           ' Mono. It is closed (its link stopped) as the process ends.
                           AddHandler AppDomain.CurrentDomain.ProcessExit,
                               Sub()
                                   If f.IsHandleCreated Then f.BeginInvoke(New Action(AddressOf f.Close)).AsyncWaitHandle.WaitOne(3000)
                               End Sub
                       End If
                       f.Show()
                       Return f
                   End Function)
    End Function

    ''' <summary>Changes settings as the user does: the dock's settings button, FormSettings, OK (the
    ''' workstation in use typed in while none is saved: OK asks for one).</summary>
    Public Sub ChangeSettings(main As FormMain, change As Action(Of FormSettings))
        Dim failure As Exception = Nothing
        Dim workstation As String = Run(Function() If(main.Workstation = String.Empty, "Postazione 1", main.Workstation))
        OnShown(Of FormSettings)(Sub(f)
                                     WaitFor(Function() f.BtnOk.CanSelect)
                                     Try
                                         If f.TxbWorkstation.Text = String.Empty Then f.TxbWorkstation.Text = workstation
                                         change(f)
                                         f.BtnOk.PerformClick()
                                     Catch ex As Exception
                                         failure = ex
                                         f.BtnCancel.PerformClick()
                                     End Try
                                 End Sub)
        Run(Sub() Click(main.PnlButton8))
        If failure IsNot Nothing Then Throw failure
    End Sub

    ''' <summary>Clicks a control as the mouse does (panels and labels have no PerformClick).</summary>
    Public Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Public Sub Clear()
        SyncLock answers
            answers.Clear()
            Messages.Clear()
        End SyncLock
    End Sub

    ''' <summary>Lets the UI thread work (timers, queued calls) for the given time.</summary>
    Public Sub Pump(milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            Run(Sub() Application.DoEvents())
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Pumps until condition holds or the time runs out; returns the condition.</summary>
    Public Function WaitFor(condition As Func(Of Boolean), Optional milliseconds As Integer = 10000) As Boolean
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do
            If Run(condition) Then Return True
            Pump(50)
        Loop While Now < until
        Return Run(condition)
    End Function

    Private Sub Answer(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible Then Continue For
            If f.GetType().FullName.EndsWith("MessageBoxForm") Then
                ' A message box: keep its text and close it as its first button would.
                Dim texts = f.Controls.Cast(Of Control).Where(Function(c) TypeOf c IsNot Button).Select(Function(c) c.Text)
                Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Messages.Add(If(field IsNot Nothing, CStr(field.GetValue(f)), String.Join(" ", texts)))
                Dim ok = f.Controls.OfType(Of Button).FirstOrDefault()
                If ok IsNot Nothing Then ok.PerformClick() Else f.Close()
                Continue For
            End If
            Dim found As Action(Of Form) = Nothing
            SyncLock answers
                For i As Integer = 0 To answers.Count - 1
                    If answers(i).Key(f) Then
                        found = answers(i).Value
                        answers.RemoveAt(i)
                        Exit For
                    End If
                Next
            End SyncLock
            If found IsNot Nothing Then
                poll.Stop()
                Try
                    found(f)
                Finally
                    poll.Start()
                End Try
            End If
        Next
    End Sub

End Module
