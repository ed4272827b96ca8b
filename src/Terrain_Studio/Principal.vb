' Runs the main editor window of the terrain studio. It opens the other forms (Terrain, Code,
' Background, Object1 to Object3, Settings), copies images into the Terrain form, and resets or
' removes them. Object1 maps to PictureBox2, Object2 to PictureBox3 and Object3 to PictureBox4,
' both on this form and on Terrain, while this form's PictureBox1 feeds Terrain's background.
' PictureBox11's image serves as the blank image that every reset copies in. Command text typed in
' the Code form is applied by ToolStripButton15, and ToolStripButton3 and SaveToolStripMenuItem
' capture the screen and store it as a PNG.
Imports System.IO
Namespace Terrain_Studio
Partial Public Class Principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These four picture boxes are declared WithEvents here, so handlers in this partial class may
    ''' attach to them with Handles; ToolStripButton6 makes PictureBox75 visible.
    ''' </summary>
    Friend WithEvents PictureBox75 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox76 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox77 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox78 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Closing the main window also closes the Splash_Screen2 form.
    ''' </summary>
    Private Sub Principal_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Splash_Screen2.Close()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    
    ''' <summary>
    ''' Opens the terrain and turns on the controls that depend on it: ToolStripButton3 and
    ''' SaveTerrainToolStripMenuItem capture and save, and the four picture boxes become visible.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        Terrain.Show()

        ToolStripButton3.Enabled = True
        SaveTerrainToolStripMenuItem.Enabled = True
        PictureBox72.Visible = True
        PictureBox69.Visible = True
        PictureBox74.Visible = True
        PictureBox75.Visible = True
    End Sub

    ''' <summary>
    ''' Button1 and ToolStripButton10 toggle each other: hiding the container shows
    ''' ToolStripButton10, which brings the container back and hides itself again.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ToolStripContainer1.Visible = False
        ToolStripButton10.Visible = True
    End Sub

    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        ToolStripContainer1.Visible = True
        ToolStripButton10.Visible = False
    End Sub

    ''' <summary>
    ''' Switches to code mode by showing the Code form with ToolStrip3 and its picture boxes and
    ''' hiding the main container; ToolStripButton15 undoes exactly these visibility changes.
    ''' </summary>
    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        Code.Show()
        PictureBox29.Visible = True

        ToolStrip3.Visible = True
        PictureBox22.Visible = True
        ToolStripContainer1.Visible = False

        ToolStripButton10.Visible = False
    End Sub

    ''' <summary>
    ''' Does the same as ToolStripButton11 except that it leaves ToolStripButton10 untouched.
    ''' </summary>
    Private Sub AddAPieceOfCodeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddAPieceOfCodeToolStripMenuItem.Click
        Code.Show()
        PictureBox29.Visible = True

        ToolStrip3.Visible = True
        PictureBox22.Visible = True
        ToolStripContainer1.Visible = False

    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        Background.Show()
    End Sub

    Private Sub AddAnBackgroundToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddAnBackgroundToolStripMenuItem.Click
        Background.Show()

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub


    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        Welcome.Show()

    End Sub

    ''' <summary>
    ''' One handler serves both Edit Background menu items.
    ''' </summary>
    Private Sub EditBackgroundToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditBackgroundToolStripMenuItem.Click, EditBackgroundToolStripMenuItem1.Click
        Background.Show()
    End Sub

    ''' <summary>
    ''' The image is shared, not copied, so this form's PictureBox1 and Terrain's background hold
    ''' the same Image object afterwards.
    ''' </summary>
    Private Sub PictureBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.DoubleClick
        Terrain.BackgroundImage = PictureBox1.Image
    End Sub

    Private Sub AddToTerrainToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToTerrainToolStripMenuItem.Click
        Terrain.BackgroundImage = PictureBox1.Image
    End Sub

    ''' <summary>
    ''' ToolStripButton5, EditObejct1ToolStripMenuItem and ToolStripMenuItem1 repeat this call, so
    ''' four entry points open the Object1 form.
    ''' </summary>
    Private Sub Object1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Object1ToolStripMenuItem.Click
        Object1.Show()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Object1.Show()
    End Sub

    Private Sub EditObejct1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditObejct1ToolStripMenuItem.Click
        Object1.Show()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Object1.Show()
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        Object2.Show()

    End Sub

    Private Sub Object2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Object2ToolStripMenuItem.Click
        Object2.Show()
    End Sub

    Private Sub EditObejct2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditObejct2ToolStripMenuItem.Click
        Object2.Show()
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        Object2.Show()
    End Sub

    ''' <summary>
    ''' Object2's image goes to Terrain.PictureBox3; unlike the double-click handler, this menu item
    ''' does not make the target visible.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        Terrain.PictureBox3.Image = PictureBox3.Image
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Terrain.PictureBox2.Image = PictureBox2.Image
    End Sub

    ''' <summary>
    ''' Double-clicking copies the object image to its matching box on Terrain and makes that box
    ''' visible, so an image hidden by a delete shows again.
    ''' </summary>
    Private Sub picturebox3_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.DoubleClick
        Terrain.PictureBox3.Image = PictureBox3.Image
        Terrain.PictureBox3.Visible = True
    End Sub

    Private Sub picturebox2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.DoubleClick
        Terrain.PictureBox2.Image = PictureBox2.Image
        Terrain.PictureBox2.Visible = True
    End Sub

    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        Settings.Show()
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        Object3.Show()
    End Sub

    Private Sub Object3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Object3ToolStripMenuItem.Click
        Object3.Show()
    End Sub

    Private Sub EditObejct3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditObejct3ToolStripMenuItem.Click
        Object3.Show()
    End Sub

    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        Object3.Show()
    End Sub

    ''' <summary>
    ''' Object3 uses PictureBox4 on both forms, one index higher than its name.
    ''' </summary>
    Private Sub PictureBox4_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.DoubleClick
        Terrain.PictureBox4.Image = PictureBox4.Image
        Terrain.PictureBox4.Visible = True
    End Sub

    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        Terrain.PictureBox4.Image = PictureBox4.Image
    End Sub

    ''' <summary>
    ''' The About menu item opens the Clearing form.
    ''' </summary>
    Private Sub AboutTerrainStudioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutTerrainStudioToolStripMenuItem.Click
        Clearing.Show()

    End Sub

    Private Sub ShowObjectSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowObjectSettingsToolStripMenuItem.Click
        Settings.Show()
    End Sub

    ''' <summary>
    ''' While ToolStrip1 is shown the container is 670 high and anchored at Button3; while it is
    ''' hidden it is 678 high and anchored at Button2.
    ''' </summary>
    Private Sub ShowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem.Click
        ' Showing the toolbar also swaps which of the two menu items is visible, so only the
        ' opposite action is offered next.
        ToolStrip1.Visible = True
        ViewToolStripMenuItem.Visible = True
        ShowToolStripMenuItem.Visible = False
        ToolStripContainer1.Height = 670
        ToolStripContainer1.Location = Button3.Location
    End Sub

    Private Sub ViewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewToolStripMenuItem.Click
        ToolStrip1.Visible = False
        ViewToolStripMenuItem.Visible = False
        ShowToolStripMenuItem.Visible = True
        ToolStripContainer1.Height = 678
        ToolStripContainer1.Location = Button2.Location
    End Sub

    ''' <summary>
    ''' Leaves code mode, then applies the command text. Every test compares the whole text exactly,
    ''' so a command with extra spaces, a trailing newline or a second line matches nothing. At most
    ''' one branch can match, and when none does only the visibility reset and the close happen.
    ''' </summary>
    Private Sub ToolStripButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton15.Click

        ToolStrip3.Visible = False
        PictureBox22.Visible = False
        PictureBox29.Visible = False
        ToolStripContainer1.Visible = True
        ToolStripButton10.Visible = False

        ' Example: the exact text "{XRE:Background.ImageLayout;Tile}" sets Terrain's background
        ' layout to ImageLayout.Tile.
        If Code.RichTextBox1.Text = "{XRE:Background.ImageLayout;Zoom}" Then
            Terrain.BackgroundImageLayout = ImageLayout.Zoom

        End If
        If Code.RichTextBox1.Text = "{XRE:Background.ImageLayout;Stretch}" Then
            Terrain.BackgroundImageLayout = ImageLayout.Stretch
        End If
        If Code.RichTextBox1.Text = "{XRE:Background.ImageLayout;Center}" Then
            Terrain.BackgroundImageLayout = ImageLayout.Center
        End If
        If Code.RichTextBox1.Text = "{XRE:Background.ImageLayout;Tile}" Then
            Terrain.BackgroundImageLayout = ImageLayout.Tile
        End If
        If Code.RichTextBox1.Text = "{XRE:Background.ImageLayout;None}" Then
            Terrain.BackgroundImageLayout = ImageLayout.None
        End If

        ''''''''''picture box 1'''''''''''''''''''''''''''''''''''''''
        If Code.RichTextBox1.Text = "{XRE:Object1.SizeMode;Zoom}" Then
            ' Object1 commands act on Terrain.PictureBox2. "Stretch" maps to StretchImage,
            ' "Center" to CenterImage and "None" to Normal.
            Terrain.PictureBox2.SizeMode = PictureBoxSizeMode.Zoom

        End If
        If Code.RichTextBox1.Text = "{XRE:Object1.SizeMode;Stretch}" Then
            Terrain.PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
        End If
        If Code.RichTextBox1.Text = "{XRE:Object1.SizeMode;Center}" Then
            Terrain.PictureBox2.SizeMode = PictureBoxSizeMode.CenterImage
        End If
        If Code.RichTextBox1.Text = "{XRE:Object1.SizeMode;None}" Then
            Terrain.PictureBox2.SizeMode = PictureBoxSizeMode.Normal
        End If
        ''''''''''picture box 2''''''''''''''''''''''''''''''''''''''''
        If Code.RichTextBox1.Text = "{XRE:Object2.SizeMode;Zoom}" Then
            ' Object2 commands act on Terrain.PictureBox3, so "{XRE:Object2.SizeMode;Stretch}"
            ' sets PictureBox3 to StretchImage.
            Terrain.PictureBox3.SizeMode = PictureBoxSizeMode.Zoom

        End If
        If Code.RichTextBox1.Text = "{XRE:Object2.SizeMode;Stretch}" Then
            Terrain.PictureBox3.SizeMode = PictureBoxSizeMode.StretchImage
        End If
        If Code.RichTextBox1.Text = "{XRE:Object2.SizeMode;Center}" Then
            Terrain.PictureBox3.SizeMode = PictureBoxSizeMode.CenterImage
        End If
        If Code.RichTextBox1.Text = "{XRE:Object2.SizeMode;None}" Then
            Terrain.PictureBox3.SizeMode = PictureBoxSizeMode.Normal
        End If
        '''''''''''''picture box 3'''''''''''''''''''
        If Code.RichTextBox1.Text = "{XRE:Object3.SizeMode;Zoom}" Then
            ' Object3 commands act on Terrain.PictureBox4.
            Terrain.PictureBox4.SizeMode = PictureBoxSizeMode.Zoom

        End If
        If Code.RichTextBox1.Text = "{XRE:Object3.SizeMode;Stretch}" Then
            Terrain.PictureBox4.SizeMode = PictureBoxSizeMode.StretchImage
        End If
        If Code.RichTextBox1.Text = "{XRE:Object3.SizeMode;Center}" Then
            Terrain.PictureBox4.SizeMode = PictureBoxSizeMode.CenterImage
        End If
        If Code.RichTextBox1.Text = "{XRE:Object3.SizeMode;None}" Then
            Terrain.PictureBox4.SizeMode = PictureBoxSizeMode.Normal
        End If

        ' The Code form is closed only after every check has read its text.
        Code.Close()
    End Sub

    ''' <summary>
    ''' ToolStripButton21 performs the same clear.
    ''' </summary>
    Private Sub ToolStripButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton16.Click
        Code.RichTextBox1.Clear()
    End Sub


    ''' <summary>
    ''' Saves the command text. File.CreateText writes the file afresh, so saving twice to the same
    ''' name stores the text once. The dialog result is not checked: on cancel FileName is empty,
    ''' CreateText throws, the catch swallows it, and nothing is written. A named file that
    ''' cannot be written brings up its error.
    ''' </summary>
    Private Sub ToolStripButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton14.Click

        Dim Archivo As StreamWriter
        Dim Dialogo As SaveFileDialog = New SaveFileDialog
        Dialogo.Filter = "Trs (*.trs)|*.trs|Html(*.html*)|*.html|php(*.php*)|*.php*|All files(*.*)|*.*"
        Dialogo.CheckPathExists = True
        Dialogo.Title = "Guardar como"
        Dialogo.ShowDialog(Me)
        Try
            ' File.CreateText writes UTF-8, and it creates the file or truncates an existing one.
            Archivo = File.CreateText(Dialogo.FileName)
            Archivo.Write(Code.RichTextBox1.Text)
            Archivo.Flush()
            Archivo.Close()
        Catch ex As Exception
            If Dialogo.FileName <> "" Then MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Loads command text into the code window. OpenFile throws when no file was chosen, so a
    ''' cancelled dialog jumps to the catch and leaves the current text untouched. A chosen file
    ''' that cannot be read brings up its error and leaves the text untouched too.
    ''' </summary>
    Private Sub ToolStripButton17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton17.Click
        Dim Dialogo As OpenFileDialog = New OpenFileDialog
        Dialogo.Filter = "Terrain Studio [*.trs*]|*.trs*|all files(*.*)|*.*"
        Dialogo.CheckPathExists = True
        Dialogo.Title = "Abrir Archivo"
        Dialogo.ShowDialog(Me)
        Try
            Dialogo.OpenFile().Close()
            ' The whole file replaces the editor text; nothing is appended.
            Dim leer As StreamReader = File.OpenText(Dialogo.FileName)
            Code.RichTextBox1.Text = leer.ReadToEnd
            leer.Close()
        Catch ex As Exception
            If Dialogo.FileName <> "" Then MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Copy, Paste, Cut and SelectAll work on the editor's current selection and the system
    ''' clipboard.
    ''' </summary>
    Private Sub ToolStripButton20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton20.Click
        Code.RichTextBox1.Copy()
    End Sub

    Private Sub ToolStripButton19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton19.Click
        Code.RichTextBox1.Paste()

    End Sub

    Private Sub ToolStripButton22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton22.Click
        Code.RichTextBox1.Cut()
    End Sub

    Private Sub ToolStripButton23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton23.Click
        Code.RichTextBox1.SelectAll()
    End Sub

    Private Sub ToolStripButton21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton21.Click
        Code.RichTextBox1.Clear()
    End Sub
    

    ''' <summary>
    ''' Prepares the terrain for capture and saves a screenshot. The object borders are removed and
    ''' the window is placed at the top left with PictureBox27's size, so the picture shows the
    ''' terrain layout without the editing frames.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Terrain.Show()
        Terrain.PictureBox2.BorderStyle = BorderStyle.None
        Terrain.PictureBox3.BorderStyle = BorderStyle.None
        Terrain.PictureBox4.BorderStyle = BorderStyle.None
        Terrain.Size = PictureBox27.Size
        Terrain.Anchor = PictureBox27.Anchor
        Terrain.Top = 0
        Terrain.Left = 2
        Terrain.PictureBox8.Visible = True
        ' Visibility switches on Terrain for the capture: PictureBox8 and PictureBox15 are shown,
        ' PictureBox14 and PictureBox12 are hidden.
        Terrain.PictureBox14.Visible = False
        Terrain.PictureBox15.Visible = True
        Terrain.PictureBox12.Visible = False
        ' The capture covers the whole primary screen, not only the Terrain window, so anything
        ' else on screen is captured too. For example, a 1920 by 1080 screen gives a 1920 by 1080
        ' bitmap of 4 bytes per pixel, about 8.3 MB.
        Dim Pantalla As Rectangle = System.Windows.Forms.Screen.PrimaryScreen.Bounds
        Dim Graphics As Graphics
        Dim Imagen As New Bitmap(Pantalla.Width, Pantalla.Height, Imaging.PixelFormat.Format32bppArgb)
        Graphics = Graphics.FromImage(Imagen)
        ' Pending messages are processed first so that the changes just made to Terrain are
        ' painted before the pixels are copied.
        Application.DoEvents()
        Graphics.CopyFromScreen(Pantalla.X, Pantalla.Y, 0, 0, Pantalla.Size, CopyPixelOperation.SourceCopy)
        Graphics.Dispose()
        ' The previous capture is disposed before it is replaced, which releases its memory
        ' instead of waiting for finalization.
        If PictureBox6.Image IsNot Nothing Then PictureBox6.Image.Dispose()
        PictureBox6.Image = Imagen


        ' The file is written in PNG format even though the filter offers the .trs extension. The
        ' suggested name comes from TextBox5. If the dialog is cancelled, nothing is written, but
        ' PictureBox6 still holds the capture. A failed write brings up its error.
        Try
            SaveFileDialog1.Title = "Save File"
            SaveFileDialog1.FileName = TextBox5.Text
            SaveFileDialog1.Filter = "TRS |*.trs"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                PictureBox6.Image.Save(SaveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Png)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Does the same capture and save as ToolStripButton3, but maximizes Terrain instead of sizing
    ''' and placing it, and leaves the object borders and Terrain's picture boxes as they are.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Terrain.Show()
        Terrain.WindowState = FormWindowState.Maximized
        Dim Pantalla As Rectangle = System.Windows.Forms.Screen.PrimaryScreen.Bounds
        Dim Graphics As Graphics
        Dim Imagen As New Bitmap(Pantalla.Width, Pantalla.Height, Imaging.PixelFormat.Format32bppArgb)
        Graphics = Graphics.FromImage(Imagen)
        Application.DoEvents()
        Graphics.CopyFromScreen(Pantalla.X, Pantalla.Y, 0, 0, Pantalla.Size, CopyPixelOperation.SourceCopy)
        Graphics.Dispose()
        If PictureBox6.Image IsNot Nothing Then PictureBox6.Image.Dispose()
        PictureBox6.Image = Imagen

        Try
            SaveFileDialog1.Title = "Save File"
            SaveFileDialog1.FileName = TextBox5.Text
            SaveFileDialog1.Filter = "TRS |*.trs"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                PictureBox6.Image.Save(SaveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Png)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Each zoom item copies the ZoomFactor of a rich text box on this form (RichTextBox2 to
    ''' RichTextBox5) into the editor, so changing a preset means changing that box.
    ''' </summary>
    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        Code.RichTextBox1.ZoomFactor = RichTextBox2.ZoomFactor
    End Sub

    Private Sub ToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem13.Click
        Code.RichTextBox1.ZoomFactor = RichTextBox3.ZoomFactor
    End Sub

    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem14.Click
        Code.RichTextBox1.ZoomFactor = RichTextBox4.ZoomFactor
    End Sub

    Private Sub ToolStripMenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem15.Click
        Code.RichTextBox1.ZoomFactor = RichTextBox5.ZoomFactor
    End Sub

    ''' <summary>
    ''' Only shows the dialog; the image is loaded in the FileOk handler, which runs only when a
    ''' file is accepted.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        OpenFileDialog1.ShowDialog()

    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        ' The old image is kept so that it can be disposed after both controls point to the new
        ' one. Image.FromFile keeps the file locked while the image is alive, and disposing
        ' releases the lock on the previous file.
        Dim Anterior As Image = PictureBox5.Image
        PictureBox5.Image = Image.FromFile(OpenFileDialog1.FileName)
        Terrain.BackgroundImage = PictureBox5.Image
        If Anterior IsNot Nothing Then Anterior.Dispose()
        Terrain.Show()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        OpenFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Starts a new project: every object slot on both forms gets the blank PictureBox11 image, the
    ''' name boxes go back to "Name", the slot controls are hidden and the title becomes "Untitle".
    ''' NewToolStripMenuItem repeats these steps.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        PictureBox1.Image = PictureBox11.Image
        PictureBox2.Image = PictureBox11.Image
        PictureBox3.Image = PictureBox11.Image
        PictureBox4.Image = PictureBox11.Image

        Terrain.PictureBox2.Image = PictureBox11.Image
        Terrain.PictureBox3.Image = PictureBox11.Image
        Terrain.PictureBox4.Image = PictureBox11.Image

        ' Hiding the labels, text boxes and line shapes together keeps each slot's decorations in
        ' step with its hidden picture box.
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
        ' TextBox5 holds the project name that the screenshot save dialogs offer as the file name.
        TextBox5.Text = "Untitle"

        ToolStripLabel3.Text = "Terrain Studio - Untitle"
        Me.Text = "Terrain Studio - Untitle"
    End Sub

    ''' <summary>
    ''' Does the same as ToolStripButton1.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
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
    ''' Clears the background slot: Terrain's background gets the blank image, and the slot's label,
    ''' name box, picture and line are hidden; DeleteToolStripMenuItem repeats this.
    ''' </summary>
    Private Sub ClearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearToolStripMenuItem.Click
        PictureBox1.Image = PictureBox11.Image
        Terrain.BackgroundImage = PictureBox11.Image
        Label1.Visible = False
        TextBox4.Visible = False
        TextBox4.Text = "Name"
        PictureBox1.Visible = False
        LineShape2.Visible = False
    End Sub

    ''' <summary>
    ''' Removes Object1 by giving PictureBox2 on both forms the blank image and hiding its name box
    ''' and line; ToolStripMenuItem4 repeats this.
    ''' </summary>
    Private Sub DeleteObejct1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteObejct1ToolStripMenuItem.Click
        PictureBox2.Image = PictureBox11.Image
        Terrain.PictureBox2.Image = PictureBox11.Image
        TextBox3.Visible = False
        TextBox3.Text = "Name"
        PictureBox2.Visible = False
        LineShape3.Visible = False

    End Sub

    ''' <summary>
    ''' Removes Object2 through PictureBox3 on both forms; ToolStripMenuItem7 repeats this.
    ''' </summary>
    Private Sub DeleteObejct2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteObejct2ToolStripMenuItem.Click
        PictureBox3.Image = PictureBox11.Image
        Terrain.PictureBox3.Image = PictureBox11.Image
        TextBox2.Visible = False
        TextBox2.Text = "Name"
        PictureBox3.Visible = False
        LineShape4.Visible = False
    End Sub

    ''' <summary>
    ''' Removes Object3 through PictureBox4 on both forms and hides its name box and picture; no
    ''' line shape is changed here.
    ''' </summary>
    Private Sub DeleteObject3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteObject3ToolStripMenuItem.Click
        PictureBox4.Image = PictureBox11.Image
        Terrain.PictureBox4.Image = PictureBox11.Image
        TextBox1.Visible = False
        TextBox1.Text = "Name"
        PictureBox4.Visible = False
    End Sub

    ''' <summary>
    ''' Repeats ClearToolStripMenuItem_Click step for step.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        PictureBox1.Image = PictureBox11.Image
        Terrain.BackgroundImage = PictureBox11.Image
        Label1.Visible = False
        TextBox4.Visible = False
        TextBox4.Text = "Name"
        PictureBox1.Visible = False
        LineShape2.Visible = False
    End Sub

    ''' <summary>
    ''' Repeats the Object1 removal of DeleteObejct1ToolStripMenuItem_Click.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PictureBox2.Image = PictureBox11.Image
        Terrain.PictureBox2.Image = PictureBox11.Image
        TextBox3.Visible = False
        TextBox3.Text = "Name"
        PictureBox2.Visible = False
        LineShape3.Visible = False

    End Sub

    ''' <summary>
    ''' Repeats the Object2 removal of DeleteObejct2ToolStripMenuItem_Click.
    ''' </summary>
    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        PictureBox3.Image = PictureBox11.Image
        Terrain.PictureBox3.Image = PictureBox11.Image
        TextBox2.Visible = False
        TextBox2.Text = "Name"
        PictureBox3.Visible = False
        LineShape4.Visible = False
    End Sub


End Class
End Namespace
