''' <summary>
''' A dimmed backdrop form that fades in, shows the form stored in FormDialog modally above itself,
''' then closes when that dialog returns. Fade-in and fade-out both step Opacity by 0.05 with a
''' repaint each step, and each plays a sound through UtilityFunctions.SingSong. FormDialog must be
''' set before the form is shown. SetColorBackground blends the current back colour toward the theme
''' default.
''' </summary>
Public Class FormBackground
    Dim dialogForm As Form

    Public Property FormDialog As Form
        Get
            Return dialogForm
        End Get
        Set(value As Form)
            dialogForm = value

        End Set
    End Property
    Private Sub FormBackground_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        UtilityFunctions.SingSong(My.Resources.Laser, False)
        Do While Opacity > 0
            Opacity -= 0.05
            Me.Refresh()
        Loop
    End Sub

    Private Sub FormBackground_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starting fully transparent keeps the form hidden until the Shown handler fades it in.
        Opacity = 0
        If FormMain.DarkColors = True Then
            BackColor = Color.FromArgb(20, 20, 20)
            ForeColor = Color.Silver
        End If
    End Sub

    Private Sub FormBackground_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        UtilityFunctions.SingSong(My.Resources.Laser, False)
        Do While Opacity < 0.9
            Opacity += 0.05
            Me.Refresh()
        Loop
        ' ShowDialog blocks, so Close runs only after the dialog is dismissed.
        dialogForm.ShowDialog()
        Me.Close()
    End Sub

    Public Sub SetColorBackground()
        Dim R1 As Integer = BackColor.R
        Dim G1 As Integer = BackColor.G
        Dim B1 As Integer = BackColor.B
        Dim defaultBackColor As Color
        If FormMain.DarkColors = True Then
            defaultBackColor = Color.FromArgb(20, 20, 20)
            ForeColor = Color.Silver
        Else
            defaultBackColor = Control.DefaultBackColor
            ForeColor = Control.DefaultForeColor

        End If
        Dim R2 As Integer = defaultBackColor.R
        Dim G2 As Integer = defaultBackColor.G
        Dim B2 As Integer = defaultBackColor.B
        ' Each channel moves one unit per pass until all three match, e.g. from (240,240,240) to
        ' (20,20,20) takes 220 passes.
        Do While Not R1 = R2 Or Not G1 = G2 Or Not B1 = B2
            If R1 > R2 Then
                R1 -= 1
            ElseIf R1 < R2 Then
                R1 += 1
            End If
            If G1 > G2 Then
                G1 -= 1
            ElseIf G1 < G2 Then
                G1 += 1
            End If
            If B1 > B2 Then
                B1 -= 1
            ElseIf B1 < B2 Then
                B1 += 1
            End If
            BackColor = Color.FromArgb(R1, G1, B1)
            Me.Refresh()
        Loop
        Do While Opacity > 0.9
            Opacity -= 0.01
            Me.Refresh()
        Loop
    End Sub
End Class
