''' <summary>
''' Shows a progress window for one or two record streams. It fades in, then a timer turns the
''' counters set through IndexRecord, measured against MaxRecords, into percentage bars, a spinning
''' reel character and an estimated time remaining. Once the work is complete, it fades out and
''' closes itself. Callers set MaxRecords and advance IndexRecord (slot 0 and slot 1, one per
''' stream) while TimerUpdate runs. The setters and the tick handler share numRecords, currentRecord
''' and timeStart.
''' </summary>
Public Class FormDbSync
    Private Sub FormDbSync_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'Move in the Main Table
        While Opacity < 0.5
            Opacity += 0.005
            Refresh()
        End While
        TlpMain.Visible = True
    End Sub

    ''' <summary>
    ''' Recomputes visibility for both streams whenever any time label changes. Nonzero hours hide
    ''' the seconds (hours and minutes view); zero hours show them. The "and" before seconds appears
    ''' only when minutes are nonzero and hours are zero, so 0h 3m 12s shows minutes and seconds
    ''' joined by it.
    ''' </summary>
    Private Sub LblTime_TextChanged(sender As Object, e As EventArgs) Handles LblHours1.TextChanged, LblHours2.TextChanged, LblMinutes1.TextChanged, LblMinutes2.TextChanged

        If LblHours1.Text <> "0" Then
            LblHours1.Visible = True
            LblDescrHours1.Visible = True
            LblDescrAndMinutes1.Visible = True
            LblSeconds1.Visible = False
            LblDescrSeconds1.Visible = False
        Else
            LblHours1.Visible = False
            LblDescrHours1.Visible = False
            LblDescrAndMinutes1.Visible = False
            LblSeconds1.Visible = True
            LblDescrSeconds1.Visible = True
        End If
        If LblHours2.Text <> "0" Then
            LblHours2.Visible = True
            LblDescrHours2.Visible = True
            LblDescrAndMinutes2.Visible = True
            LblSeconds2.Visible = False
            LblDescrSeconds2.Visible = False
        Else
            LblHours2.Visible = False
            LblDescrHours2.Visible = False
            LblDescrAndMinutes2.Visible = False
            LblSeconds2.Visible = True
            LblDescrSeconds2.Visible = True
        End If

        If LblMinutes1.Text <> "0" Then
            LblMinutes1.Visible = True
            LblDescrMinutes1.Visible = True
            LblDescrAndSeconds1.Visible = (LblHours1.Text = "0")
        Else
            LblMinutes1.Visible = False
            LblDescrMinutes1.Visible = False
            LblDescrAndSeconds1.Visible = False
        End If
        If LblMinutes2.Text <> "0" Then
            LblMinutes2.Visible = True
            LblDescrMinutes2.Visible = True
            LblDescrAndSeconds2.Visible = (LblHours2.Text = "0")
        Else
            LblMinutes2.Visible = False
            LblDescrMinutes2.Visible = False
            LblDescrAndSeconds2.Visible = False
        End If
    End Sub

    Private Sub BtnClose_MouseEnter(sender As Object, e As EventArgs) Handles BtnClose.MouseEnter
        ' Each step grows the button by 2 and shifts it by 1, so it stays centred. Going from 32
        ' to 36 takes two steps, and MouseLeave reverses them exactly.
        While BtnClose.Width < 36
            BtnClose.Width += 2
            BtnClose.Height += 2
            BtnClose.Left -= 1
            BtnClose.Top -= 1
        End While
    End Sub

    Private Sub BtnClose_MouseLeave(sender As Object, e As EventArgs) Handles BtnClose.MouseLeave
        While BtnClose.Width > 32
            BtnClose.Width -= 2
            BtnClose.Height -= 2
            BtnClose.Left += 1
            BtnClose.Top += 1
        End While
    End Sub

    ''' <summary>
    ''' Converts the current data percentage (0-100)
    ''' </summary>
    Private Const ConvertToPercent As Double = 100

    ''' <summary>
    ''' Gets or sets the value of rows to process
    ''' </summary>
    Public Property MaxRecords() As Integer
        Get
            Return numRecords
        End Get
        Set(ByVal value As Integer)
            numRecords = value
        End Set
    End Property
    Private numRecords As Integer

    ''' <summary>
    ''' Gets or sets the record index
    ''' </summary>
    Public Property IndexRecord() As Integer()
        Get
            Return currentRecord
        End Get
        Set(ByVal value As Integer())

            'record
            If value(0) <> currentRecord(0) Then
                currentRecord(0) = value(0)
                LblRecordProgress1.Text = String.Empty.PadRight(10, "="c)
            End If
            If value(1) <> currentRecord(1) Then
                currentRecord(1) = value(1)
                LblRecordProgress2.Text = String.Empty.PadRight(10, "="c)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Index 0 is the first stream and index 1 the second; New Integer(1) {} holds two elements.
    ''' </summary>
    Private ReadOnly currentRecord As Integer() = New Integer(1) {}

    Private ReadOnly timeStart As Date() = New Date(1) {}


    Private Sub FormDbSync_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Hidden here so Shown can fade in. Setting the time labels to "0" raises
        ' LblTime_TextChanged, which selects the seconds view.
        Opacity = 0
        TlpMain.Visible = False

        LblRecordProgress1.Text = String.Empty
        LblRecordProgress2.Text = String.Empty

        LblHours1.Text = "0"
        LblMinutes1.Text = "0"
        LblSeconds1.Text = "0"
        LblHours2.Text = "0"
        LblMinutes2.Text = "0"
        LblSeconds2.Text = "0"

        timeStart(0) = Now
        timeStart(1) = Now

        TimerUpdate.Start()
    End Sub

#Region "TIMER EVENT"
    Private Sub TimerUpdate_Tick(sender As Object, e As EventArgs) Handles TimerUpdate.Tick
        ' Static, so the count survives between ticks; it throttles the remaining-time estimate.
        Static scale2loop As Integer

        ' Percent is 100 / numRecords * current, rounded, so 250 of 1000 gives 25. It is capped at
        ' 100 because the index can pass MaxRecords.
        Dim currentPercent As Integer() = New Integer(1) {CInt(Math.Round((CDbl(ConvertToPercent) / numRecords * currentRecord(0)), 0)), CInt(Math.Round((CDbl(ConvertToPercent) / numRecords * currentRecord(1)), 0))}
        If currentPercent(0) > 100 Then currentPercent(0) = 100
        If currentPercent(1) > 100 Then currentPercent(1) = 100
        LblPercent1.Text = currentPercent(0) & "%"
        LblPercent2.Text = currentPercent(1) & "%"
        LblProgress1.Text = String.Empty.PadRight(currentPercent(0), "="c)
        LblProgress2.Text = String.Empty.PadRight(currentPercent(1), "="c)

        ' An empty bar stays empty. A restarted bar goes 10, 25, 40 … and reaches 100 on the sixth
        ' tick.
        If LblRecordProgress1.Text.Length > 0 And LblRecordProgress1.Text.Length < 100 Then LblRecordProgress1.Text &= String.Empty.PadRight(15, "="c)
        If LblRecordProgress2.Text.Length > 0 And LblRecordProgress2.Text.Length < 100 Then LblRecordProgress2.Text &= String.Empty.PadRight(15, "="c)

        ' The reel stops only when both the percentage and that stream's record bar are full.
        If currentPercent(0) >= 100 And LblRecordProgress1.Text.Length >= 100 Then
            LblReel1.Visible = False
        End If
        If currentPercent(1) >= 100 And LblRecordProgress2.Text.Length >= 100 Then
            LblReel2.Visible = False
        End If

        ' Cycles / - \ | once per tick; the second reel mirrors the first.
        Select Case LblReel1.Text
            Case "/"
                LblReel1.Text = "-"
            Case "-"
                LblReel1.Text = "\"
            Case "\"
                LblReel1.Text = "|"
            Case "|"
                LblReel1.Text = "/"
        End Select
        LblReel2.Text = LblReel1.Text

        'VERIFICO SE è TRASCORSO IL PERIODO DI LOOP INPUT X AGGIORNARE IL TEMPO RIMANENTE
        If scale2loop > 1000 / TimerUpdate.Interval Then

            Dim LblHours As Label = LblHours1
            Dim LblMinutes As Label = LblMinutes1
            Dim LblSeconds As Label = LblSeconds1
            For s As Integer = 0 To 1
                ' Until a record is processed, the start time keeps moving to Now, so the estimate
                ' counts from the first record.
                If currentRecord(s) = 0 Then timeStart(s) = Now
                Dim time As Long = Now.Subtract(timeStart(s)).Ticks
                ' Average ticks per record; for example, 40 records in 20 s is 0.5 s each. The
                ' average is multiplied by the remaining records: 960 remaining gives 480 s, shown
                ' as 0h 8m 0s. Only the hours, minutes and seconds components are shown.
                If currentRecord(s) > 0 Then time = CLng(Math.Round((CDbl(time) / currentRecord(s)), 0))
                Dim ts As New TimeSpan(CLng(time * (numRecords - currentRecord(s))))

                ' The same label variables are reused, switched to the second stream's labels on
                ' the second pass.
                If s = 1 Then
                    LblHours = LblHours2
                    LblMinutes = LblMinutes2
                    LblSeconds = LblSeconds2
                End If

                LblHours.Text = ts.Hours.ToString
                LblMinutes.Text = ts.Minutes.ToString
                LblSeconds.Text = ts.Seconds.ToString

            Next

            scale2loop = 0
        Else
            scale2loop += 1
        End If

        AutoCloseClontrol()

    End Sub

    ''' <summary>
    ''' Completion needs stream 0 to have reached numRecords with its record bar full. Stream 1 is
    ''' checked only when TlpScale2 is visible, so a single-stream window can still close.
    ''' </summary>
    Private Sub AutoCloseClontrol()

        Dim flagCompleted As Boolean = True

        If currentRecord(0) < numRecords Or LblRecordProgress1.Text.Length < 100 Then flagCompleted = False
        If TlpScale2.Visible = True Then
            If currentRecord(1) < numRecords Or LblRecordProgress2.Text.Length < 100 Then flagCompleted = False
        End If

        If flagCompleted = True Then
            TimerUpdate.Stop()

            ' Fades slowly down to 0.46, then quickly to zero, repainting on the UI thread before
            ' closing the form.
            While Opacity > 0
                If Opacity > 0.46 Then
                    Opacity -= 0.001
                Else
                    Opacity -= 0.02
                End If
                Me.Refresh()
            End While
            Me.Close()
        End If
    End Sub

#End Region

End Class
