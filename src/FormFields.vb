''' <summary>
''' Shows a dialog of twenty check items, each a panel icon and a label, where the user toggles
''' entries of a Boolean list handed in through EnabledItems. The caller must assign a list with at
''' least twenty entries before the form loads, because Load and every item handler index it from 0
''' to 19. Load paints the icons from that list, and Click flips an entry and repaints the icon.
''' Hover handlers switch between theme-coloured and plain icons. The form fades in when shown and
''' fades out on close, and the cancel button grows and shrinks under the mouse before it closes the
''' form.
''' </summary>
Public Class FormFields
    Private showItem As New List(Of Boolean)

    ''' <summary>
    ''' The setter stores the caller's list reference and the getter returns that same reference, so
    ''' toggles made in the dialog are visible to the caller through the list it passed in.
    ''' </summary>
    Public Property EnabledItems As List(Of Boolean)
        Set(value As List(Of Boolean))
            showItem = value
        End Set
        Get
            Return showItem
        End Get
    End Property

    Private Sub FormFields_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Hides the item grid first, so only the empty background fades out.
        TlpMain.Visible = False
        ' Lowers opacity in 0.01 steps with a repaint after each, so the fade runs to completion
        ' on the UI thread before closing continues.
        While Me.Opacity > 0
            Me.Opacity -= 0.01
            Me.Refresh()
        End While
    End Sub

    Private Sub FormFields_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Starts fully transparent with the grid hidden, so nothing appears until Shown fades the
        ' form in.
        Me.Opacity = 0
        TlpMain.Visible = False

        If FormMain.DarkColors Then
            Me.BackColor = Color.FromArgb(10, 10, 10)
            PnlMain.BackColor = Me.BackColor
            BtnCancel.FlatAppearance.BorderColor = Me.BackColor
            BtnCancel.FlatAppearance.MouseDownBackColor = Me.BackColor
            BtnCancel.FlatAppearance.MouseOverBackColor = Me.BackColor
            BtnCancel.FlatAppearance.CheckedBackColor = Me.BackColor
        End If

        ' Panels are found by name, so I = 7 looks up "Pnl_07". At rest the icons are the plain
        ' ItemCheck or ItemUncheck images, and the theme-coloured variants are used only while
        ' hovering or clicking.
        For I As Integer = 0 To 19
            Dim indexStr As String = I.ToString.PadLeft(2, "0"c)
            Dim Pnl As Panel = TlpMain.Controls.Item("Pnl_" & indexStr)

            If showItem(I) Then
                Pnl.BackgroundImage = My.Resources.ItemCheck
            Else
                Pnl.BackgroundImage = My.Resources.ItemUncheck
            End If
        Next

        ' Labels 01, 11 and 19 are replaced only when the matching custom text is non-empty, so
        ' otherwise they keep their designer text.
        If FormMain.CUSTOM_DESCRIPTION_JOB <> String.Empty Then
            Lbl_01.Text = FormMain.CUSTOM_DESCRIPTION_JOB
        End If

        If FormMain.CUSTOM_DESCRIPTION_BATCH <> String.Empty Then
            Lbl_11.Text = FormMain.CUSTOM_DESCRIPTION_BATCH
        End If

        If FormMain.CUSTOM_DESCRIPTION_DDT <> String.Empty Then
            Lbl_19.Text = FormMain.CUSTOM_DESCRIPTION_DDT
        End If
    End Sub

    Private Sub FormFields_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Raises opacity in 0.01 steps from 0 to 0.95, about 95 repaints, and only then reveals
        ' the grid.
        While Me.Opacity < 0.95
            Me.Opacity += 0.01
            Me.Refresh()
        End While
        TlpMain.Visible = True
    End Sub

    Private Sub Item_Click(sender As Object, e As EventArgs) Handles Pnl_00.Click, Pnl_01.Click, Pnl_02.Click, Pnl_03.Click, Pnl_04.Click, Pnl_05.Click, Pnl_06.Click, Pnl_07.Click, Pnl_08.Click, Pnl_09.Click, Pnl_10.Click, Pnl_11.Click, Pnl_12.Click, Pnl_13.Click, Pnl_14.Click, Pnl_15.Click, Pnl_16.Click, Pnl_17.Click, Pnl_18.Click, Pnl_19.Click, Lbl_00.Click, Lbl_01.Click, Lbl_02.Click, Lbl_03.Click, Lbl_04.Click, Lbl_05.Click, Lbl_06.Click, Lbl_07.Click, Lbl_08.Click, Lbl_09.Click, Lbl_10.Click, Lbl_11.Click, Lbl_12.Click, Lbl_13.Click, Lbl_14.Click, Lbl_15.Click, Lbl_16.Click, Lbl_17.Click, Lbl_18.Click, Lbl_19.Click
        Dim CTRL As Control = sender
        ' Both name prefixes are four characters long, so "Lbl_13" and "Pnl_13" both give "13".
        ' That lets a click on either the label or the panel reach the same list entry and icon.
        Dim Index As String = CTRL.Name.Substring(4, CTRL.Name.Length - 4)
        Dim Lbl As Label = TlpMain.Controls.Item("Lbl_" & Index)
        Dim Pnl As Panel = TlpMain.Controls.Item("Pnl_" & Index)

        Dim indexInt As Integer = CInt(Index)
        ' The pointer is still over the item when it is clicked, so the new icon uses the hover
        ' variant that matches the theme rather than the plain one.
        If showItem(indexInt) Then
            showItem(indexInt) = False

            If FormMain.DarkColors Then
                Pnl.BackgroundImage = My.Resources.ItemUncheck_White
            Else
                Pnl.BackgroundImage = My.Resources.ItemUncheck_Black
            End If
        Else
            showItem(indexInt) = True
            If FormMain.DarkColors Then
                Pnl.BackgroundImage = My.Resources.ItemCheck_White
            Else
                Pnl.BackgroundImage = My.Resources.ItemCheck_Black
            End If
        End If
    End Sub

    Private Sub Item_MouseEnter(sender As Object, e As EventArgs) Handles Pnl_00.MouseEnter, Pnl_01.MouseEnter, Pnl_02.MouseEnter, Pnl_03.MouseEnter, Pnl_04.MouseEnter, Pnl_05.MouseEnter, Pnl_06.MouseEnter, Pnl_07.MouseEnter, Pnl_08.MouseEnter, Pnl_09.MouseEnter, Pnl_10.MouseEnter, Pnl_11.MouseEnter, Pnl_12.MouseEnter, Pnl_13.MouseEnter, Pnl_14.MouseEnter, Pnl_15.MouseEnter, Pnl_16.MouseEnter, Pnl_17.MouseEnter, Pnl_18.MouseEnter, Pnl_19.MouseEnter, Lbl_00.MouseEnter, Lbl_01.MouseEnter, Lbl_02.MouseEnter, Lbl_03.MouseEnter, Lbl_04.MouseEnter, Lbl_05.MouseEnter, Lbl_06.MouseEnter, Lbl_07.MouseEnter, Lbl_08.MouseEnter, Lbl_09.MouseEnter, Lbl_10.MouseEnter, Lbl_11.MouseEnter, Lbl_12.MouseEnter, Lbl_13.MouseEnter, Lbl_14.MouseEnter, Lbl_15.MouseEnter, Lbl_16.MouseEnter, Lbl_17.MouseEnter, Lbl_18.MouseEnter, Lbl_19.MouseEnter
        Dim CTRL As Control = sender
        Dim Index As String = CTRL.Name.Substring(4, CTRL.Name.Length - 4)
        Dim Lbl As Label = TlpMain.Controls.Item("Lbl_" & Index)
        Dim Pnl As Panel = TlpMain.Controls.Item("Pnl_" & Index)

        Dim indexInt As Integer = CInt(Index)
        ' Highlights the hovered item by colouring its label text and showing the theme-coloured
        ' version of its current check state.
        If FormMain.DarkColors Then
            Lbl.ForeColor = Color.White

            If showItem(indexInt) Then
                Pnl.BackgroundImage = My.Resources.ItemCheck_White
            Else
                Pnl.BackgroundImage = My.Resources.ItemUncheck_White
            End If
        Else
            Lbl.ForeColor = Color.Black

            If showItem(indexInt) Then
                Pnl.BackgroundImage = My.Resources.ItemCheck_Black
            Else
                Pnl.BackgroundImage = My.Resources.ItemUncheck_Black
            End If
        End If
    End Sub

    Private Sub Item_MouseLeave(sender As Object, e As EventArgs) Handles Pnl_00.MouseLeave, Pnl_01.MouseLeave, Pnl_02.MouseLeave, Pnl_03.MouseLeave, Pnl_04.MouseLeave, Pnl_05.MouseLeave, Pnl_06.MouseLeave, Pnl_07.MouseLeave, Pnl_08.MouseLeave, Pnl_09.MouseLeave, Pnl_10.MouseLeave, Pnl_11.MouseLeave, Pnl_12.MouseLeave, Pnl_13.MouseLeave, Pnl_14.MouseLeave, Pnl_15.MouseLeave, Pnl_16.MouseLeave, Pnl_17.MouseLeave, Pnl_18.MouseLeave, Pnl_19.MouseLeave, Lbl_00.MouseLeave, Lbl_01.MouseLeave, Lbl_02.MouseLeave, Lbl_03.MouseLeave, Lbl_04.MouseLeave, Lbl_05.MouseLeave, Lbl_06.MouseLeave, Lbl_07.MouseLeave, Lbl_08.MouseLeave, Lbl_09.MouseLeave, Lbl_10.MouseLeave, Lbl_11.MouseLeave, Lbl_12.MouseLeave, Lbl_13.MouseLeave, Lbl_14.MouseLeave, Lbl_15.MouseLeave, Lbl_16.MouseLeave, Lbl_17.MouseLeave, Lbl_18.MouseLeave, Lbl_19.MouseLeave
        Dim CTRL As Control = sender
        Dim Index As String = CTRL.Name.Substring(4, CTRL.Name.Length - 4)
        Dim Lbl As Label = TlpMain.Controls.Item("Lbl_" & Index)
        Dim Pnl As Panel = TlpMain.Controls.Item("Pnl_" & Index)

        ' Setting ForeColor to Nothing gives Color.Empty, which resets the label to the colour it
        ' inherits from its parent.
        Lbl.ForeColor = Nothing

        Dim indexInt As Integer = CInt(Index)
        If showItem(indexInt) Then
            Pnl.BackgroundImage = My.Resources.ItemCheck
        Else
            Pnl.BackgroundImage = My.Resources.ItemUncheck
        End If
    End Sub

    Private Sub Btn_MouseEnter(sender As Object, e As EventArgs) Handles BtnCancel.MouseEnter
        Dim Btn As Button = sender
        ' Grows by 2 pixels per step in height and width while moving left and up by 1, so the
        ' button stays centred. From 28 to 34 this takes three steps.
        While Btn.Height < 34
            Btn.Height += 2
            Btn.Width += 2
            Btn.Left -= 1
            Btn.Top -= 1
            Btn.Refresh()
        End While
    End Sub

    Private Sub Btn_MouseLeave(sender As Object, e As EventArgs) Handles BtnCancel.MouseLeave
        Dim Btn As Button = sender
        ' Reverses the hover growth back to a height of 28 and keeps the button centred.
        While Btn.Height > 28
            Btn.Height -= 2
            Btn.Width -= 2
            Btn.Left += 1
            Btn.Top += 1
            Btn.Refresh()
        End While
    End Sub

    Private Sub Btn_MouseDown(sender As Object, e As MouseEventArgs) Handles BtnCancel.MouseDown
        ' Only a left-button press shrinks the button, as visual feedback for the press.
        If Control.MouseButtons = Windows.Forms.MouseButtons.Left Then
            Dim Btn As Button = sender
            While Btn.Height > 28
                Btn.Height -= 2
                Btn.Width -= 2
                Btn.Left += 1
                Btn.Top += 1
                Btn.Refresh()
            End While
        End If
    End Sub

    Private Sub Btn_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Dim Btn As Button = BtnCancel
        ' Restores the hover size that MouseDown took away, so the button looks released before
        ' the form closes and fades out.
        While Btn.Height < 34
            Btn.Height += 2
            Btn.Width += 2
            Btn.Left -= 1
            Btn.Top -= 1
            Btn.Refresh()
        End While
        Me.Close()
    End Sub
End Class
