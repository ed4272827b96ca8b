' Implements the custom window chrome and menu panels of the main form: image-swapping title
' buttons for close, restore, maximize, minimize, layers, files and edit, plus dragging the form
' by its tool strips and resizing it from edge strips. Each button image handler pair shares a
' Down/Over field, so MouseMove can keep the pressed picture up while the button is held. Drag
' handlers share the x and y fields, which MouseDown fills and MouseMove reads. The save handlers
' show the Terrain form, copy the primary screen into a bitmap held by PictureBox6, and write it
' through SaveFileDialog1. Panel3 and Panel5 are menu panels that the files and edit buttons open
' and close against each other.
Namespace Terrain_Studio
Partial Public Class Principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets only the fourth slot: PictureBox4 here and on the Terrain form take PictureBox11's
    ''' image, and TextBox1 is hidden and set back to "Name", matching what the full reset does for
    ''' that slot.
    ''' </summary>
    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        PictureBox4.Image = PictureBox11.Image
        Terrain.PictureBox4.Image = PictureBox11.Image
        TextBox1.Visible = False
        TextBox1.Text = "Name"
        PictureBox4.Visible = False
    End Sub

    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox10.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any click on the strip closes the Panel3 menu panel, so clicking away from an open menu
    ''' dismisses it.
    ''' </summary>
    Private Sub ToolStrip2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip2.Click
        Panel3.Visible = False
    End Sub

    ''' <summary>
    ''' Stores the cursor's offset from the form's top-left corner in screen coordinates. For
    ''' example, a form at (100, 50) with the cursor at (130, 60) gives x = 30 and y = 10, which
    ''' ToolStrip2_MouseMove later subtracts.
    ''' </summary>
    Private Sub ToolStrip2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip2.MouseDown
        x = MousePosition.X - Me.Location.X
        y = MousePosition.Y - Me.Location.Y
    End Sub
    ''' <summary>
    ''' While the left button is held, the form's corner is placed at the cursor minus the stored
    ''' offset, so the grabbed point stays under the cursor. Continuing the example, the cursor at
    ''' (200, 90) moves the form to (170, 80).
    ''' </summary>
    Private Sub ToolStrip2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip2.MouseMove

        If e.Button = Windows.Forms.MouseButtons.Left Then
            newpoint = MousePosition
            newpoint.X -= x
            newpoint.Y -= y
            Me.Location = newpoint
            Me.Refresh()
        End If
    End Sub
    Private Sub ToolStripTextBox2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripTextBox2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    ''' <summary>
    ''' Builds the strip caption from TextBox5's text, not from any text of its own, so it gives the
    ''' same result as TextBox5_TextChanged.
    ''' </summary>
    Private Sub ToolStripTextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ToolStripLabel3.Text = "Terrain Studio - " & TextBox5.Text
    End Sub

    ''' <summary>
    ''' Returns the form to normal size and gives the edge strips their resize cursors again, then
    ''' swaps this restore button out for the maximize button PictureBox23; PictureBox23_Click does
    ''' the reverse.
    ''' </summary>
    Private Sub PictureBox14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox14.Click
        Me.WindowState = FormWindowState.Normal
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.DownR.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.UpR.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.RightR.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.LeftR.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.EsquinaR.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        PictureBox23.Visible = True
        PictureBox14.Visible = False
    End Sub

    ''' <summary>
    ''' The close button has three looks: pressed (PictureBox7), hover (PictureBox8) and normal
    ''' (PictureBox9). MouseDown sets closeDown so later MouseMove events keep showing the pressed
    ''' image.
    ''' </summary>
    Private Sub PictureBox10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox10.MouseDown
        closeDown = True
        If closeDown = True Then
            PictureBox10.Image = PictureBox7.Image
        End If
    End Sub

    Private Sub PictureBox10_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox10.MouseHover
        closeOver = True
        If closeOver = True Then
            PictureBox10.Image = PictureBox8.Image
        End If
    End Sub

    Private Sub PictureBox10_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox10.MouseLeave
        closeOver = False

        If closeOver = False Then
            PictureBox10.Image = PictureBox9.Image

        End If
    End Sub

    ''' <summary>
    ''' Hover and leave events can overwrite the image while the button is held, so each move
    ''' reapplies the pressed image as long as closeDown is set.
    ''' </summary>
    Private Sub PictureBox10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox10.MouseMove
        If closeDown = True Then
            PictureBox10.Image = PictureBox7.Image


        End If
    End Sub

    ''' <summary>
    ''' Releasing clears closeDown and puts the normal image back.
    ''' </summary>
    Private Sub PictureBox10_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox10.MouseUp
        closeDown = False
        If closeDown = False Then
            PictureBox10.Image = PictureBox9.Image
        End If
    End Sub

    ''' <summary>
    ''' Same three-image scheme as the close button: PictureBox16 pressed, PictureBox17 hover and
    ''' PictureBox18 normal, with restoreDown keeping the pressed look during moves.
    ''' </summary>
    Private Sub PictureBox14_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox14.MouseDown
        restoreDown = True
        If restoreDown = True Then
            PictureBox14.Image = PictureBox16.Image
        End If
    End Sub

    Private Sub PictureBox14_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox14.MouseHover
        restoreOver = True
        If restoreOver = True Then
            PictureBox14.Image = PictureBox17.Image
        End If
    End Sub

    Private Sub PictureBox14_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox14.MouseLeave
        restoreOver = False
        If restoreOver = False Then
            PictureBox14.Image = PictureBox18.Image

        End If
    End Sub

    Private Sub PictureBox14_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox14.MouseMove
        If restoreDown = True Then
            PictureBox14.Image = PictureBox16.Image

        End If
    End Sub

    Private Sub PictureBox14_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox14.MouseUp
        restoreDown = False
        If restoreDown = False Then
            PictureBox14.Image = PictureBox18.Image
        End If
    End Sub

    ''' <summary>
    ''' Minimizing is not done here; Timer2 is started and its first tick does it.
    ''' </summary>
    Private Sub PictureBox15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox15.Click
        Timer2.Start()

    End Sub

    ''' <summary>
    ''' The timer is stopped first, so it acts as a one-shot delay and the form is minimized once
    ''' per click.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Opens the Clearing form.
    ''' </summary>
    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click

        Clearing.Show()
    End Sub

    ''' <summary>
    ''' Same drag as ToolStrip2 and uses the same x and y fields, so whichever strip got the last
    ''' MouseDown supplies the offset.
    ''' </summary>
    Private Sub ToolStrip1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseDown
        x = MousePosition.X - Me.Location.X
        y = MousePosition.Y - Me.Location.Y
    End Sub
    Private Sub ToolStrip1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseMove

        If e.Button = Windows.Forms.MouseButtons.Left Then
            newpoint = MousePosition
            newpoint.X -= x
            newpoint.Y -= y
            Me.Location = newpoint
            Me.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Minimize button images: PictureBox19 pressed, PictureBox20 hover, PictureBox21 normal, with
    ''' minimizeDown keeping the pressed look while held.
    ''' </summary>
    Private Sub PictureBox15_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox15.MouseDown
        minimizeDown = True
        If minimizeDown = True Then
            PictureBox15.Image = PictureBox19.Image
        End If
    End Sub

    Private Sub PictureBox15_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox15.MouseHover
        minimizeOver = True
        If minimizeOver = True Then
            PictureBox15.Image = PictureBox20.Image
        End If
    End Sub

    Private Sub PictureBox15_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox15.MouseLeave
        minimizeOver = False
        If minimizeOver = False Then
            PictureBox15.Image = PictureBox21.Image

        End If
    End Sub

    Private Sub PictureBox15_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox15.MouseMove
        If minimizeDown = True Then
            PictureBox15.Image = PictureBox19.Image

        End If
    End Sub

    Private Sub PictureBox15_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox15.MouseUp
        minimizeDown = False
        If minimizeDown = False Then
            PictureBox15.Image = PictureBox21.Image
        End If
    End Sub

    ''' <summary>
    ''' Moves the top edge to the cursor while the bottom stays fixed. With top 100, height 400 and
    ''' cursor Y 80, height becomes 400 + (100 − 80) = 420 and top becomes 80, so the bottom stays
    ''' at 500.
    ''' </summary>
    Private Sub UpR_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UpR.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Size = New Drawing.Size(Me.Size.Width, Me.Height + (Me.Location.Y - MousePosition.Y))
            Me.Location = New Drawing.Point(Me.Location.X, MousePosition.Y)
        End If
    End Sub

    ''' <summary>
    ''' Bottom edge: the new height is the cursor's screen Y minus the form's top, so the top does
    ''' not move.
    ''' </summary>
    Private Sub DownR_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DownR.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Size = New Drawing.Size(Me.Size.Width, MousePosition.Y - Me.Location.Y)
        End If

    End Sub

    ''' <summary>
    ''' Left edge, mirroring the top edge: with left 300, width 600 and cursor X 320, width becomes
    ''' 600 + (300 − 320) = 580 and left becomes 320, so the right edge stays at 900.
    ''' </summary>
    Private Sub LeftR_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LeftR.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Size = New Drawing.Size(Me.Size.Width + (Me.Location.X - MousePosition.X), Me.Size.Height)
            Me.Location = New Drawing.Point(MousePosition.X, Me.Location.Y)
        End If
    End Sub

    ''' <summary>
    ''' Right edge: the width runs from the form's left to the cursor's screen X.
    ''' </summary>
    Private Sub RightR_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RightR.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Size = New Drawing.Size(MousePosition.X - Me.Location.X, Me.Size.Height)

        End If
    End Sub

    Private Sub Principal_Resize(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Corner grip: width and height both run from the form's top-left to the cursor, so the
    ''' top-left stays put.
    ''' </summary>
    Private Sub EsquinaR_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles EsquinaR.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Size = New Drawing.Size(MousePosition.X - Me.Location.X, MousePosition.Y - Me.Location.Y)
        End If
    End Sub

    Private Sub ToolStrip2_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)

    End Sub

    ''' <summary>
    ''' Starts a new terrain. The four picture slots here and three on the Terrain form take
    ''' PictureBox11's image, the name boxes are hidden and reset to "Name", the connecting lines
    ''' are hidden, and the title becomes "Untitle". Button4_Click does the same steps.
    ''' </summary>
    Private Sub NewTerrainToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewTerrainToolStripMenuItem.Click
        PictureBox1.Image = PictureBox11.Image
        PictureBox2.Image = PictureBox11.Image
        PictureBox3.Image = PictureBox11.Image
        PictureBox4.Image = PictureBox11.Image
        Terrain.PictureBox2.Image = PictureBox11.Image
        Terrain.PictureBox3.Image = PictureBox11.Image
        Terrain.PictureBox4.Image = PictureBox11.Image
        Label1.Visible = False
        TextBox4.Visible = False
        TextBox3.Visible = False
        TextBox2.Visible = False
        TextBox1.Visible = False
        TextBox4.Text = "Name"
        TextBox3.Text = "Name"
        TextBox2.Text = "Name"
        TextBox1.Text = "Name"
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        PictureBox3.Visible = False
        PictureBox4.Visible = False
        LineShape2.Visible = False
        LineShape3.Visible = False
        LineShape4.Visible = False
        ' Setting TextBox5 fires TextBox5_TextChanged, which already writes this caption into
        ' ToolStripLabel3, so the next line repeats that value.
        TextBox5.Text = "Untitle"
        ToolStripLabel3.Text = "Terrain Studio - Untitle"
        Me.Text = "Terrain Studio - Untitle"

    End Sub

    ''' <summary>
    ''' Shows the open dialog; the result and the chosen file are not read here.
    ''' </summary>
    Private Sub SaveToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem1.Click
        OpenFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Saves by screenshot: the Terrain form is shown at PictureBox27's size near the top-left of
    ''' the screen, some of its pictures are switched, and then the whole primary screen is copied.
    ''' </summary>
    Private Sub SaveTerrainToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveTerrainToolStripMenuItem.Click
        Terrain.Show()                                                              'Make Terrain Screenshot'
        Terrain.Size = PictureBox27.Size
        Terrain.Anchor = PictureBox27.Anchor
        Terrain.Top = 0
        Terrain.Left = 2
        Terrain.PictureBox8.Visible = True
        Terrain.PictureBox14.Visible = False
        Terrain.PictureBox15.Visible = True
        Terrain.PictureBox12.Visible = False

        ' The bitmap matches the primary screen's full bounds, so the capture covers that whole
        ' screen, not only the Terrain form, and other monitors are left out.
        Dim rec As Rectangle = Screen.PrimaryScreen.Bounds
        Dim bmp As Bitmap = New Bitmap(rec.Width, rec.Height, Imaging.PixelFormat.Format32bppArgb)
        Dim g As Graphics = Graphics.FromImage(bmp)

        ' Lets pending paint messages run, so the Terrain form is drawn at its new size and place
        ' before the pixels are copied.
        Application.DoEvents()
        g.CopyFromScreen(rec.X, rec.Y, 0, 0, rec.Size, CopyPixelOperation.SourceCopy)
        g.Dispose()
        ' The previous capture in PictureBox6 is disposed before replacement, so repeated saves do
        ' not keep old bitmaps alive.
        If PictureBox6.Image IsNot Nothing Then PictureBox6.Image.Dispose()
        PictureBox6.Image = bmp
        ' Any exception from the dialog or from writing the file is caught and shown to the user.
        Try
            'Define your Dialog'

            SaveFileDialog1.Title = "Save File"
            ' The suggested file name is the project name from TextBox5.
            Me.SaveFileDialog1.FileName = TextBox5.Text
            ' The filter shows "TRS " and only lists files matching *.trs.
            Me.SaveFileDialog1.Filter = "TRS |*.trs"

            ' The image is written in PNG format under the chosen name. If the dialog is cancelled
            ' nothing is written, but the capture stays in PictureBox6.
            If Me.SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                'Define saves format'
                PictureBox6.Image.Save(SaveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Png)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Maximize button images: PictureBox25 pressed, PictureBox24 hover, PictureBox26 normal, with
    ''' maximizeDown keeping the pressed look while held.
    ''' </summary>
    Private Sub PictureBox23_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox23.MouseDown
        maximizeDown = True
        If maximizeDown = True Then
            PictureBox23.Image = PictureBox25.Image
        End If
    End Sub

    Private Sub PictureBox23_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox23.MouseHover
        maximizeOver = True
        If maximizeOver = True Then
            PictureBox23.Image = PictureBox24.Image
        End If
    End Sub

    Private Sub PictureBox23_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox23.MouseLeave
        maximizeOver = False
        If maximizeOver = False Then
            PictureBox23.Image = PictureBox26.Image

        End If
    End Sub

    Private Sub PictureBox23_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox23.MouseMove
        If maximizeDown = True Then
            PictureBox23.Image = PictureBox25.Image

        End If
    End Sub

    Private Sub PictureBox23_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox23.MouseUp
        maximizeDown = False
        If maximizeDown = False Then
            PictureBox23.Image = PictureBox26.Image
        End If
    End Sub

    ''' <summary>
    ''' Maximizes, gives the edge strips the form's own cursor so they no longer show resize arrows,
    ''' and swaps to the restore button PictureBox14.
    ''' </summary>
    Private Sub PictureBox23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox23.Click

        Me.WindowState = FormWindowState.Maximized
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.DownR.Cursor = Me.Cursor
        Me.UpR.Cursor = Me.Cursor
        Me.RightR.Cursor = Me.Cursor
        Me.LeftR.Cursor = Me.Cursor
        Me.EsquinaR.Cursor = Me.Cursor
        PictureBox23.Visible = False
        PictureBox14.Visible = True
    End Sub

    ''' <summary>
    ''' Starts a grip drag on ToolStripContainer1's height; gripDown stays set until MouseUp.
    ''' </summary>
    Private Sub PictureBox28_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox28.MouseDown
        gripDown = True
        PictureBox28.Cursor = Cursors.SizeNWSE
    End Sub

    ''' <summary>
    ''' While held, the container height follows e.Y, which is relative to PictureBox28, not to the
    ''' container. When not held, both branches of the e.X test set the same cursor and apply the
    ''' same snap.
    ''' </summary>
    Private Sub PictureBox28_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox28.MouseMove
        Select Case gripDown
            Case True
                ToolStripContainer1.Height = e.Y
            Case Else
                If (e.X >= ToolStripContainer1.Height - 3) Then
                    PictureBox28.Cursor = Cursors.SizeNWSE
                    ' Heights from 0 to 15 snap to 20, so the container cannot be left almost
                    ' closed; a height of 12 becomes 20, while 16 stays 16.
                    If ToolStripContainer1.Height = 0 Or ToolStripContainer1.Height = 1 Or ToolStripContainer1.Height = 2 Or ToolStripContainer1.Height = 3 Or ToolStripContainer1.Height = 4 Or ToolStripContainer1.Height = 5 Or ToolStripContainer1.Height = 6 Or ToolStripContainer1.Height = 7 Or ToolStripContainer1.Height = 8 Or ToolStripContainer1.Height = 9 Or ToolStripContainer1.Height = 10 Or ToolStripContainer1.Height = 11 Or ToolStripContainer1.Height = 12 Or ToolStripContainer1.Height = 13 Or ToolStripContainer1.Height = 14 Or ToolStripContainer1.Height = 15 Then
                        ToolStripContainer1.Height = 20
                    End If
                Else
                    PictureBox28.Cursor = Cursors.SizeNWSE
                    If ToolStripContainer1.Height = 0 Or ToolStripContainer1.Height = 1 Or ToolStripContainer1.Height = 2 Or ToolStripContainer1.Height = 3 Or ToolStripContainer1.Height = 4 Or ToolStripContainer1.Height = 5 Or ToolStripContainer1.Height = 6 Or ToolStripContainer1.Height = 7 Or ToolStripContainer1.Height = 8 Or ToolStripContainer1.Height = 9 Or ToolStripContainer1.Height = 10 Or ToolStripContainer1.Height = 11 Or ToolStripContainer1.Height = 12 Or ToolStripContainer1.Height = 13 Or ToolStripContainer1.Height = 14 Or ToolStripContainer1.Height = 15 Then
                        ToolStripContainer1.Height = 20
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Ends the drag, restores the form's cursor, and applies the same 0–15 → 20 snap to the final
    ''' height.
    ''' </summary>
    Private Sub PictureBox28_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox28.MouseUp
        gripDown = False
        PictureBox28.Cursor = Me.Cursor
        If ToolStripContainer1.Height = 0 Or ToolStripContainer1.Height = 1 Or ToolStripContainer1.Height = 2 Or ToolStripContainer1.Height = 3 Or ToolStripContainer1.Height = 4 Or ToolStripContainer1.Height = 5 Or ToolStripContainer1.Height = 6 Or ToolStripContainer1.Height = 7 Or ToolStripContainer1.Height = 8 Or ToolStripContainer1.Height = 9 Or ToolStripContainer1.Height = 10 Or ToolStripContainer1.Height = 11 Or ToolStripContainer1.Height = 12 Or ToolStripContainer1.Height = 13 Or ToolStripContainer1.Height = 14 Or ToolStripContainer1.Height = 15 Then
            ToolStripContainer1.Height = 20
        End If
    End Sub

    Private Sub ToolStripTextBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Layers button images: PictureBox35 pressed, PictureBox33 hover, PictureBox34 normal, with
    ''' layersDown keeping the pressed look while held.
    ''' </summary>
    Private Sub PictureBox32_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox32.MouseDown
        layersDown = True
        If layersDown = True Then
            PictureBox32.Image = PictureBox35.Image
        End If
    End Sub

    Private Sub PictureBox32_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox32.MouseHover
        layersOver = True
        If layersOver = True Then
            PictureBox32.Image = PictureBox33.Image
        End If
    End Sub

    Private Sub PictureBox32_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox32.MouseLeave
        layersOver = False
        If layersOver = False Then
            PictureBox32.Image = PictureBox34.Image

        End If
    End Sub

    Private Sub PictureBox32_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox32.MouseMove
        If layersDown = True Then
            PictureBox32.Image = PictureBox35.Image

        End If
    End Sub

    Private Sub PictureBox32_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox32.MouseUp
        layersDown = False
        If layersDown = False Then
            PictureBox32.Image = PictureBox34.Image
        End If
    End Sub

    ''' <summary>
    ''' Keeps the strip caption as "Terrain Studio - " followed by the project name each time the
    ''' name changes.
    ''' </summary>
    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        ToolStripLabel3.Text = "Terrain Studio - " & TextBox5.Text
    End Sub

    ''' <summary>
    ''' Shows either ToolStripContainer1 or ToolStripButton10, never both, so one of them stays
    ''' available to bring the other back.
    ''' </summary>
    Private Sub PictureBox32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox32.Click
        If ToolStripContainer1.Visible = True Then
            ToolStripContainer1.Visible = False
            ToolStripButton10.Visible = True
        Else
            ToolStripButton10.Visible = False
            ToolStripContainer1.Visible = True
        End If
    End Sub

    Private Sub PictureBox37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Panel3.Visible = False
    End Sub

    ''' <summary>
    ''' A right-click opens Panel3 as a context panel. PointToClient turns the cursor's screen
    ''' position into form coordinates, and the panel's top-left corner is placed there.
    ''' </summary>
    Private Sub PictureBox37_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Panel3.Visible = True
            Panel3.Location = PointToClient(Cursor.Position)
        End If
    End Sub

    ''' <summary>
    ''' A click on the strip closes the Panel3 menu panel, as ToolStrip2_Click does.
    ''' </summary>
    Private Sub ToolStrip1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip1.Click
        Panel3.Visible = False
    End Sub

    Private Sub PictureBox43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox43.Click
        ' filesDown records whether Panel3 is open. PictureBox46 is shown while the panel is closed,
        ' and PictureBox44 or 45 while it is open or pressed.
        If Panel3.Visible = True Then
            Panel3.Visible = False
            filesDown = False
            If filesDown = False Then
                PictureBox43.Image = PictureBox46.Image
            End If
        Else
            Panel3.Visible = True
            filesDown = True
            If filesDown = True Then
                PictureBox43.Image = PictureBox44.Image
            End If
        End If
    End Sub

    ''' <summary>
    ''' Pressing shows the pressed image, PictureBox45. In WinForms Click runs before MouseUp, so
    ''' PictureBox43_Click toggles Panel3 and MouseUp then picks the final image.
    ''' </summary>
    Private Sub PictureBox43_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox43.MouseDown
        filesDown = True
        If filesDown = True Then
            PictureBox43.Image = PictureBox45.Image
        End If
    End Sub

    ''' <summary>
    ''' On hover, the hover image is shown, then replaced by the pressed image if Panel3 is already
    ''' open, so an open files menu keeps its button looking held.
    ''' </summary>
    Private Sub PictureBox43_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox43.MouseHover
        filesOver = True
        If filesOver = True Then
            PictureBox43.Image = PictureBox44.Image
        End If
        If Panel3.Visible = True Then
            filesDown = True
            If filesDown = True Then
                PictureBox43.Image = PictureBox45.Image
            End If
        End If
        ' If the edit menu Panel5 is open, hovering the files button switches menus: Panel5 and
        ' Panel7 close, the edit button goes back to its normal image, Panel3 opens, and the files
        ' button shows its hover image.
        If Panel5.Visible = True Then
            Panel5.Visible = False
            Panel7.Visible = False
            editDown = False
            If editDown = False Then
                PictureBox49.Image = PictureBox50.Image
            End If
            Panel3.Visible = True
            filesDown = True
            If filesDown = True Then
                PictureBox43.Image = PictureBox44.Image
            End If
        End If
    End Sub

    ''' <summary>
    ''' On leaving, the button looks pressed if Panel3 is open and normal if it is closed, so the
    ''' image follows the panel's state rather than the cursor.
    ''' </summary>
    Private Sub PictureBox43_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox43.MouseLeave
        filesOver = False
        If filesOver = False Then
            PictureBox43.Image = PictureBox46.Image
        End If
        If Panel3.Visible = False Then
            filesDown = False
            If filesDown = False Then
                PictureBox43.Image = PictureBox46.Image
            End If
        End If
        If Panel3.Visible = True Then
            filesDown = True
            If filesDown = True Then
                PictureBox43.Image = PictureBox45.Image
            End If
        End If
    End Sub

    Private Sub PictureBox43_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox43.MouseMove
        If filesDown = True Then
            PictureBox43.Image = PictureBox45.Image
        End If
    End Sub

    ''' <summary>
    ''' Runs after Click has toggled Panel3. For example, pressing with the panel closed shows
    ''' PictureBox45, Click opens the panel, and MouseUp sees it open and shows PictureBox44; a
    ''' second press closes it and ends on PictureBox46.
    ''' </summary>
    Private Sub PictureBox43_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox43.MouseUp
        If Panel3.Visible = False Then
            filesDown = False
            If filesDown = False Then
                PictureBox43.Image = PictureBox46.Image
            End If
        End If
        If Panel3.Visible = True Then
            filesDown = True
            If filesDown = True Then
                PictureBox43.Image = PictureBox44.Image
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same reset as NewTerrainToolStripMenuItem_Click, reached from a button on the menu panel.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        PictureBox1.Image = PictureBox11.Image
        PictureBox2.Image = PictureBox11.Image
        PictureBox3.Image = PictureBox11.Image
        PictureBox4.Image = PictureBox11.Image
        Terrain.PictureBox2.Image = PictureBox11.Image
        Terrain.PictureBox3.Image = PictureBox11.Image
        Terrain.PictureBox4.Image = PictureBox11.Image
        Label1.Visible = False
        TextBox4.Visible = False
        TextBox3.Visible = False
        TextBox2.Visible = False
        TextBox1.Visible = False
        TextBox4.Text = "Name"
        TextBox3.Text = "Name"
        TextBox2.Text = "Name"
        TextBox1.Text = "Name"
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        PictureBox3.Visible = False
        PictureBox4.Visible = False
        LineShape2.Visible = False
        LineShape3.Visible = False
        LineShape4.Visible = False
        TextBox5.Text = "Untitle"
        ToolStripLabel3.Text = "Terrain Studio - Untitle"
        Me.Text = "Terrain Studio - Untitle"
    End Sub

    ''' <summary>
    ''' Same as SaveToolStripMenuItem1_Click: shows the open dialog without reading its result.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        OpenFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Closes the files menu and resets its button before the capture, so the open panel is not
    ''' part of the copied screen.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Panel3.Visible = False
        PictureBox43.Image = PictureBox46.Image

        Terrain.Show()                                                      'Code for save made the screenshot'
        ' Unlike the menu-item save, this path also removes the borders of the Terrain form's
        ' three picture slots, so no frame lines appear in the image.
        Terrain.PictureBox2.BorderStyle = BorderStyle.None
        Terrain.PictureBox3.BorderStyle = BorderStyle.None
        Terrain.PictureBox4.BorderStyle = BorderStyle.None
        Terrain.Size = PictureBox27.Size
        Terrain.Anchor = PictureBox27.Anchor
        Terrain.Top = 0
        Terrain.Left = 2
        Terrain.PictureBox8.Visible = True
        Terrain.PictureBox14.Visible = False
        Terrain.PictureBox15.Visible = True
        Terrain.PictureBox12.Visible = False
        Dim rec As Rectangle = Screen.PrimaryScreen.Bounds
        Dim bmp As Bitmap = New Bitmap(rec.Width, rec.Height, Imaging.PixelFormat.Format32bppArgb)
        Dim g As Graphics = Graphics.FromImage(bmp)
        ' The screen is copied after the Terrain form is resized, placed and has its pictures
        ' toggled, so the saved image shows it as placed.
        Application.DoEvents()
        g.CopyFromScreen(rec.X, rec.Y, 0, 0, rec.Size, CopyPixelOperation.SourceCopy)
        g.Dispose()
        ' Disposes the previous capture before replacing it, as the menu-item save does.
        If PictureBox6.Image IsNot Nothing Then PictureBox6.Image.Dispose()
        PictureBox6.Image = bmp
        Try
            SaveFileDialog1.Title = "Save File"
            SaveFileDialog1.FileName = TextBox5.Text
            SaveFileDialog1.Filter = "TRS |*.trs"
            ' Writes PNG data under the name chosen for the .trs filter; a cancelled dialog writes
            ' nothing, and errors go to the message box below.
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                PictureBox6.Image.Save(SaveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Png)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.Click

    End Sub

    ''' <summary>
    ''' Counts ticks in Label2. The interval is set to 1 ms on each tick, although the actual tick
    ''' rate depends on the system timer.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Interval = 1
        ' With a string on one side, VB's + converts Label2's text to a number and adds 1, so "41"
        ' becomes 42 and is stored back as "42".
        Label2.Text += 1
        ' After 1000 ticks the message box is shown and the count restarts from "0", so the
        ' message returns every 1000 ticks while the timer runs.
        If Label2.Text = "1000" Then
            MsgBox("Product no license!", MsgBoxStyle.Critical)
            Timer1.Stop()
            Label2.Text = "0"
            Timer1.Start()
        End If
    End Sub

    ''' <summary>
    ''' Toggles the edit menu Panel5. Closing it also closes Panel3 and Panel7 and resets the edit
    ''' button to PictureBox50.
    ''' </summary>
    Private Sub PictureBox49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox49.Click
        If Panel5.Visible = True Then
            Panel5.Visible = False
            Panel3.Visible = False
            Panel7.Visible = False
            editDown = False
            If editDown = False Then
                PictureBox49.Image = PictureBox50.Image
            End If
        Else
            ' Opening the edit menu closes the files menu and resets its button to PictureBox46,
            ' so after this click Panel3 and Panel5 are not both open; the edit button shows
            ' PictureBox52 while open.
            Panel5.Visible = True
            Panel3.Visible = False
            PictureBox43.Image = PictureBox46.Image
            editDown = True
            If editDown = True Then
                PictureBox49.Image = PictureBox52.Image
            End If
        End If
    End Sub

End Class
End Namespace
