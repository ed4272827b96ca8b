' Drives the custom Edit menu button, the layer eraser buttons, the editor launch buttons and two
' drag handles that move Terrain. The Edit button has three looks, copied from hidden image
' holders: PictureBox50 for normal, PictureBox51 for hover and PictureBox52 for pressed. Its
' pressed look is kept whenever its drop-down, Panel5, is open. Each drag handle uses a flag:
' MouseDown sets it, MouseMove reads it, and MouseUp clears it. So a handle follows the cursor
' only between a press and a release on that same handle.
Namespace Terrain_Studio
Partial Public Class Principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields have no As clause, so they are Object values. Until first assigned they hold
    ''' Nothing, which compares unequal to True in the flag tests below. editDown and filesDown
    ''' record the pressed state of the Edit and Files menu buttons; the two handle flags gate
    ''' dragging.
    ''' </summary>
    Dim filesDown, editDown, editOver, verticalHandleDown, horizontalHandleDown

    ''' <summary>
    ''' WithEvents is what lets the Handles clauses below bind to these controls' events; some of
    ''' these picture boxes serve only as stores for button and layer images.
    ''' </summary>
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox43 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox46 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox49 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox50 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox51 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox52 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox72 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox70 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox73 As System.Windows.Forms.PictureBox

#Region "Edit Panel Button Design"

    ''' <summary>
    ''' Pressing the Edit button shows the pressed image at once, before any menu state is checked.
    ''' </summary>
    Private Sub PictureBox49_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox49.MouseDown
        editDown = True
        If editDown = True Then
            PictureBox49.Image = PictureBox52.Image
        End If
    End Sub
    ''' <summary>
    ''' The hover image is applied first and then overridden when a menu is open. With Panel5
    ''' already open, the button keeps its pressed look. With the Files drop-down (Panel3) open,
    ''' that menu is closed and its button restored to its normal image (PictureBox46), and Panel5
    ''' opens in its place, so hovering carries an open menu across from Files to Edit.
    ''' </summary>
    Private Sub PictureBox49_MouseHover(sender As Object, e As System.EventArgs) Handles PictureBox49.MouseHover
        editOver = True
        If editOver = True Then
            PictureBox49.Image = PictureBox51.Image
        End If
        If Panel5.Visible = True Then
            editDown = True
            If editDown = True Then
                PictureBox49.Image = PictureBox52.Image
            End If
        End If
        If Panel3.Visible Then
            Panel3.Visible = False
            filesDown = False
            If filesDown = False Then PictureBox43.Image = PictureBox46.Image
            Panel5.Visible = True
            Panel3.Visible = False
            PictureBox43.Image = PictureBox46.Image
            editDown = True
            If editDown = True Then
                PictureBox49.Image = PictureBox52.Image
            End If
        End If
    End Sub
    ''' <summary>
    ''' Leaving resets to the normal image unless Panel5 is open, in which case the pressed image is
    ''' restored, so the button stays highlighted while its menu shows.
    ''' </summary>
    Private Sub PictureBox49_MouseLeave(sender As Object, e As System.EventArgs) Handles PictureBox49.MouseLeave
        editOver = False
        If editOver = False Then PictureBox49.Image = PictureBox50.Image
        If Panel5.Visible = False Then
            editDown = False
            If editDown = False Then PictureBox49.Image = PictureBox50.Image
        End If
        If Panel5.Visible = True Then
            editDown = True
            If editDown = True Then
                PictureBox49.Image = PictureBox52.Image
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reapplies the pressed image while the button is held, undoing the hover image that
    ''' MouseHover may have swapped in mid-press.
    ''' </summary>
    Private Sub PictureBox49_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox49.MouseMove
        If editDown = True Then
            PictureBox49.Image = PictureBox52.Image
        End If
    End Sub
    ''' <summary>
    ''' Releasing ends the press, but the final image still follows Panel5: open gives the pressed
    ''' image, closed gives the normal one.
    ''' </summary>
    Private Sub PictureBox49_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox49.MouseUp
        editDown = False
        If editDown = False Then PictureBox49.Image = PictureBox50.Image
        If Panel5.Visible = False Then
            editDown = False
            If editDown = False Then PictureBox49.Image = PictureBox50.Image
        End If
        If Panel5.Visible = True Then
            editDown = True
            If editDown = True Then
                PictureBox49.Image = PictureBox52.Image
            End If
        End If
    End Sub

#End Region
#Region "Eraser Buttons"

    ''' <summary>
    ''' Clears layer one by copying PictureBox11's image into both the local preview and Terrain's
    ''' BackgroundImage, then hides the preview, its line, Label1 and the name box. The name box is
    ''' reset to "Name" so a later reuse starts from that default text.
    ''' </summary>
    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click
        PictureBox1.Image = PictureBox11.Image
        Terrain.BackgroundImage = PictureBox11.Image
        Label1.Visible = False
        TextBox4.Visible = False
        TextBox4.Text = "Name"
        PictureBox1.Visible = False
        LineShape2.Visible = False
    End Sub

    ''' <summary>
    ''' Same clearing steps for layer two, writing PictureBox11's image into Terrain.PictureBox2
    ''' instead of the background.
    ''' </summary>
    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        PictureBox2.Image = PictureBox11.Image
        Terrain.PictureBox2.Image = PictureBox11.Image
        TextBox3.Visible = False
        TextBox3.Text = "Name"
        PictureBox2.Visible = False
        LineShape3.Visible = False
    End Sub

    ''' <summary>
    ''' Same clearing steps for layer three, targeting Terrain.PictureBox3 and LineShape4.
    ''' </summary>
    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        PictureBox3.Image = PictureBox11.Image
        Terrain.PictureBox3.Image = PictureBox11.Image
        TextBox2.Visible = False
        TextBox2.Text = "Name"
        PictureBox3.Visible = False
        LineShape4.Visible = False
    End Sub

    ''' <summary>
    ''' Same clearing steps for layer four, targeting Terrain.PictureBox4; no line shape is hidden
    ''' for this layer.
    ''' </summary>
    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        PictureBox4.Image = PictureBox11.Image
        Terrain.PictureBox4.Image = PictureBox11.Image
        TextBox1.Visible = False
        TextBox1.Text = "Name"
        PictureBox4.Visible = False
    End Sub

    Private Sub Button11_Click(sender As System.Object, e As System.EventArgs) Handles Button11.Click

    End Sub
    ''' <summary>
    ''' Panel7 is shown while hovering Button11 and hidden on hovering any of the other four eraser
    ''' buttons, so it stays visible only while Button11 was the last one hovered.
    ''' </summary>
    Private Sub Button11_MouseHover(sender As Object, e As System.EventArgs) Handles Button11.MouseHover
        Panel7.Visible = True
    End Sub
    Private Sub Button10_MouseHover(sender As Object, e As System.EventArgs) Handles Button10.MouseHover
        Panel7.Visible = False
    End Sub
    Private Sub Button7_MouseHover(sender As Object, e As System.EventArgs) Handles Button7.MouseHover
        Panel7.Visible = False
    End Sub
    Private Sub Button8_MouseHover(sender As Object, e As System.EventArgs) Handles Button8.MouseHover
        Panel7.Visible = False
    End Sub
    Private Sub Button9_MouseHover(sender As Object, e As System.EventArgs) Handles Button9.MouseHover
        Panel7.Visible = False
    End Sub
#End Region

#Region "Editor Buttons"
    ''' <summary>
    ''' Each editor button opens its window and then closes both Panel7 and the Edit drop-down. The
    ''' Edit button is reset to its normal image here because closing Panel5 by code raises no leave
    ''' or release event that would reset it.
    ''' </summary>
    Private Sub Button16_Click(sender As System.Object, e As System.EventArgs) Handles Button16.Click
        Background.Show()
        Panel7.Visible = False
        Panel5.Visible = False
        PictureBox49.Image = PictureBox50.Image
    End Sub

    Private Sub Button15_Click(sender As System.Object, e As System.EventArgs) Handles Button15.Click
        Object1.Show()
        Panel7.Visible = False
        Panel5.Visible = False
        PictureBox49.Image = PictureBox50.Image
    End Sub

    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs) Handles Button14.Click
        Object2.Show()
        Panel7.Visible = False
        Panel5.Visible = False
        PictureBox49.Image = PictureBox50.Image
    End Sub

    Private Sub Button13_Click(sender As System.Object, e As System.EventArgs) Handles Button13.Click
        Object3.Show()
        Panel7.Visible = False
        Panel5.Visible = False
        PictureBox49.Image = PictureBox50.Image
    End Sub

#End Region

    Private Sub PictureBox72_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox72.Click

    End Sub

    ''' <summary>
    ''' Starts a vertical drag; MouseMove does nothing until this flag is set.
    ''' </summary>
    Private Sub PictureBox72_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox72.MouseDown
        verticalHandleDown = True
    End Sub

    ''' <summary>
    ''' The cursor's screen position is converted to form client coordinates and given to
    ''' PictureBox73, and only its Top is copied to the handle, so the handle moves vertically only.
    ''' Landing exactly on PictureBox21's Top jumps the handle to PictureBox19's Top. Terrain is
    ''' kept 60 pixels above the handle: a handle Top of 300 sets Terrain.Top to 240.
    ''' </summary>
    Private Sub PictureBox72_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox72.MouseMove


        If verticalHandleDown = True Then
            PictureBox73.Location = Me.PointToClient(Cursor.Position)
            PictureBox72.Top = PictureBox73.Top
            If PictureBox72.Top = PictureBox21.Top Then
                PictureBox72.Top = PictureBox19.Top
            End If
            Terrain.Top = PictureBox72.Top - 60

        End If

    End Sub

    ''' <summary>
    ''' Ends the vertical drag and settles the handle's final position.
    ''' </summary>
    Private Sub PictureBox72_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox72.MouseUp

        verticalHandleDown = False
        If PictureBox72.Left = 878 Or PictureBox72.Left = 880 Or PictureBox72.Left = 877 Or PictureBox72.Left = 876 Or PictureBox72.Left = 881 Or PictureBox72.Left = 882 Or PictureBox72.Left = 875 Or PictureBox72.Left = 874 Then
            PictureBox72.Left = PictureBox70.Left
        End If
        If PictureBox72.Left = 878 Or PictureBox72.Left = 880 Or PictureBox72.Left = 877 Or PictureBox72.Left = 876 Or PictureBox72.Left = 881 Or PictureBox72.Left = 882 Or PictureBox72.Left = 875 Or PictureBox72.Left = 874 Then
            PictureBox72.Left = PictureBox70.Left
        End If
        If Cursor.Position = PictureBox70.Location Or Cursor.Position = PictureBox19.Location Or Cursor.Position = PictureBox20.Location Or Cursor.Position = PictureBox21.Location Then
            PictureBox72.Left = PictureBox70.Left
        End If
        If Cursor.Position = PictureBox70.Location Or Cursor.Position = PictureBox19.Location Or Cursor.Position = PictureBox20.Location Or Cursor.Position = PictureBox21.Location Then
            PictureBox72.Left = PictureBox70.Left
        End If
        If Cursor.Position = PictureBox70.Location Or Cursor.Position = PictureBox19.Location Or Cursor.Position = PictureBox20.Location Or Cursor.Position = PictureBox21.Location Then
            PictureBox72.Left = PictureBox70.Left
        End If
        If PictureBox72.Top = PictureBox70.Top Then
            PictureBox72.Top = PictureBox70.Top
        End If
        ' Whatever the checks above did, the handle always ends aligned to PictureBox70's Left.
        PictureBox72.Left = PictureBox70.Left
        ' Terrain.Top is recomputed with the same 60-pixel offset so it matches the handle's
        ' settled Top after release.
        Terrain.Top = PictureBox72.Top - 60
    End Sub

    Private Sub PictureBox75_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox75.Click

    End Sub

    ''' <summary>
    ''' Starts a horizontal drag; MouseMove ignores motion until this flag is set.
    ''' </summary>
    Private Sub PictureBox75_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox75.MouseDown
        horizontalHandleDown = True
    End Sub

    ''' <summary>
    ''' Mirrors the vertical drag: PictureBox76 takes the cursor's client position and only its Left
    ''' is copied, so the handle moves horizontally only. Terrain.Left equals the handle's Left with
    ''' no offset, e.g. 150 gives 150.
    ''' </summary>
    Private Sub PictureBox75_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox75.MouseMove

        If horizontalHandleDown = True Then
            PictureBox76.Location = Me.PointToClient(Cursor.Position)
            PictureBox75.Left = PictureBox76.Left
            Terrain.Left = PictureBox75.Left
        End If

    End Sub

    ''' <summary>
    ''' Clearing the flag stops later mouse moves over the handle, made without a press, from
    ''' dragging Terrain.
    ''' </summary>
    Private Sub PictureBox75_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox75.MouseUp
        horizontalHandleDown = False
    End Sub

    Private Sub UpR_Click(sender As System.Object, e As System.EventArgs) Handles UpR.Click
    End Sub

    Private Sub PictureBox30_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox30.Click

    End Sub
    Private Sub Button12_Click(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub SaveFileDialog1_FileOk(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
    End Sub

    Private Sub PictureBox47_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox47.Click
    End Sub
End Class
End Namespace
