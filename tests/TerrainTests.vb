''' <summary>
''' Checks the Terrain form as Principal drives it: showing it with its rulers, dragging it by the
''' ruler handles, opening an image onto it, saving the screen to a file, and resetting every slot
''' for a new terrain. The code window tests cover which commands run, the editing toolbar, saving
''' and loading code files, and the zoom presets. Where a feature has several routes, the test loops
''' over the listed routes with fresh data, so one route cannot pass on another's result. Failing
''' file operations must report a message.
''' </summary>
Public Class TerrainTests

    <Fact>
    Public Sub ShowTerrainEnablesSavingAndShowsTheRulers()
        Run(Sub()
                Dim P = Shown()
                P.ToolStripButton6.PerformClick()
                Assert.True(Opened(Of Terrain)().Visible)
                Assert.True(P.ToolStripButton3.Enabled And P.SaveTerrainToolStripMenuItem.Enabled)
                Assert.True(P.PictureBox69.Visible And P.PictureBox72.Visible And P.PictureBox74.Visible And P.PictureBox75.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub RulerHandlesMoveTheTerrain()
        Run(Sub()
                Dim P = Shown()
                P.ToolStripButton6.PerformClick()
                Dim T = Opened(Of Terrain)()
                ' Pressing PictureBox72 and moving the cursor to y = 300 drags both: the handle's
                ' Top follows to 300 and the terrain's Top to 240, which is 60 above it.
                Raise(P.PictureBox72, "MouseDown", Left())
                Cursor.Position = P.PointToScreen(New Point(P.PictureBox72.Left + 40, 300))
                Raise(P.PictureBox72, "MouseMove", Left())
                Assert.Equal(300, P.PictureBox72.Top)
                Assert.Equal(240, T.Top)
                ' The sideways offset is added by hand so that the MouseUp check can show the
                ' handle snapping back to PictureBox70's Left.
                P.PictureBox72.Left += 40
                Raise(P.PictureBox72, "MouseUp", Left())
                Assert.Equal(P.PictureBox70.Left, P.PictureBox72.Left)
                ' After MouseUp, a move no longer drags, so the terrain keeps Top 240 while the
                ' cursor stays where it was.
                Raise(P.PictureBox72, "MouseMove", Left())
                Assert.Equal(240, T.Top)
                ' PictureBox75 drags the other axis: the cursor at x = 400 sets both its own Left
                ' and the terrain's Left to 400.
                Raise(P.PictureBox75, "MouseDown", Left())
                Cursor.Position = P.PointToScreen(New Point(400, P.PictureBox75.Top))
                Raise(P.PictureBox75, "MouseMove", Left())
                Assert.Equal(400, P.PictureBox75.Left)
                Assert.Equal(400, T.Left)
            End Sub)
    End Sub

    <Fact>
    Public Sub OpenPutsTheChosenImageOnTheTerrain()
        Run(Sub()
                Dim P = Shown()
                ' A different colour per route means a route that did nothing would leave the
                ' previous colour behind and fail.
                Dim Colores = {Drawing.Color.Red, Drawing.Color.Lime, Drawing.Color.Blue, Drawing.Color.Yellow}
                ' The four routes include SaveToolStripMenuItem1, which is expected to open an
                ' image like the others.
                Dim Entradas As Action() = {AddressOf P.OpenToolStripMenuItem.PerformClick, AddressOf P.ToolStripButton2.PerformClick, Sub() Press(P, P.Button5), AddressOf P.SaveToolStripMenuItem1.PerformClick}
                For i = 0 To 3
                    Choose(Png(Colores(i)))
                    Entradas(i)()
                    Dim T = Opened(Of Terrain)()
                    Assert.True(T.Visible)
                    Assert.Equal(Colores(i).ToArgb(), Color(T.BackgroundImage).ToArgb())
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesTheScreenAsPngUnderTheTrsName()
        Run(Sub()
                Dim P = Shown()
                P.ToolStripButton6.PerformClick()
                Choose(Png(Drawing.Color.Red))
                P.OpenToolStripMenuItem.PerformClick()
                Dim T = Opened(Of Terrain)()
                ' Dentro, half of PictureBox27's size with 2 added to X, is the pixel at which the
                ' saved image must show red.
                Dim Dentro As New Point(2 + P.PictureBox27.Width \ 2, P.PictureBox27.Height \ 2)
                Dim Entradas As Action() = {AddressOf P.ToolStripButton3.PerformClick, Sub() Pick(P.SaveTerrainToolStripMenuItem), Sub() Press(P, P.Button6), Sub() Pick(P.SaveToolStripMenuItem)}
                For Each Entrada In Entradas
                    Dim Archivo = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".trs")
                    ' The terrain is put back in the same place before each route, so every saved
                    ' screen is compared at the same pixel.
                    T.Location = New Point(Dentro.X + 100, 150)
                    Choose(Archivo)
                    Entrada()
                    Using Guardado = Image.FromFile(Archivo)
                        ' The file must hold PNG data under the .trs name and be sized to the
                        ' whole primary screen.
                        Assert.Equal(Imaging.ImageFormat.Png.Guid, Guardado.RawFormat.Guid)
                        Assert.Equal(Screen.PrimaryScreen.Bounds.Size, Guardado.Size)
                        Assert.Equal(Drawing.Color.Red.ToArgb(), CType(Guardado, Bitmap).GetPixel(Dentro.X, Dentro.Y).ToArgb())
                    End Using
                Next
                ' A folder that cannot be written: each save says so.
                For Each Entrada In Entradas
                    Dim Mensaje As String = Nothing
                    ' Luego reads the message box shown after the choice; an empty text fails the
                    ' route.
                    Choose("/proc/" & Guid.NewGuid().ToString() & ".trs", Luego:=Sub(m) Mensaje = Message(m))
                    Entrada()
                    Assert.False(String.IsNullOrEmpty(Mensaje))
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub NewTerrainResetsEverySlotAndTheTitle()
        Run(Sub()
                Dim P = Shown()
                Dim T As Terrain = Forms.Terrain
                ' One red image is shared by all seven pictures; after the reset, each must hold
                ' PictureBox11's image instead.
                Dim Rojo = Image.FromFile(Png(Drawing.Color.Red))
                Dim Entradas As Action() = {AddressOf P.ToolStripButton1.PerformClick, AddressOf P.NewToolStripMenuItem.PerformClick, AddressOf P.NewTerrainToolStripMenuItem.PerformClick, Sub() Press(P, P.Button4)}
                ' The state is refilled before each of the four routes, so every route has
                ' something to reset.
                For Each Entrada In Entradas
                    P.TextBox5.Text = "Hills"
                    P.Text = "Hills"
                    For Each Foto In {P.PictureBox1, P.PictureBox2, P.PictureBox3, P.PictureBox4, T.PictureBox2, T.PictureBox3, T.PictureBox4}
                        Foto.Image = Rojo
                        Foto.Visible = True
                    Next
                    For Each Nombre In {P.TextBox1, P.TextBox2, P.TextBox3, P.TextBox4}
                        Nombre.Text = "Rock"
                        Nombre.Visible = True
                    Next
                    P.LineShape2.Visible = True
                    P.LineShape4.Visible = True
                    Entrada()
                    For Each Foto In {P.PictureBox1, P.PictureBox2, P.PictureBox3, P.PictureBox4}
                        Assert.Same(P.PictureBox11.Image, Foto.Image)
                        Assert.False(Foto.Visible)
                    Next
                    For Each Foto In {T.PictureBox2, T.PictureBox3, T.PictureBox4}
                        Assert.Same(P.PictureBox11.Image, Foto.Image)
                    Next
                    For Each Nombre In {P.TextBox1, P.TextBox2, P.TextBox3, P.TextBox4}
                        Assert.Equal("Name", Nombre.Text)
                        Assert.False(Nombre.Visible)
                    Next
                    Assert.False(P.LineShape2.Visible Or P.LineShape4.Visible Or P.Label1.Visible)
                    ' The name box, toolbar label and window title all fall back to "Untitle", and
                    ' the last two carry the "Terrain Studio - " prefix.
                    Assert.Equal("Untitle", P.TextBox5.Text)
                    Assert.Equal("Terrain Studio - Untitle", P.ToolStripLabel3.Text)
                    Assert.Equal("Terrain Studio - Untitle", P.Text)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub CodeWindowRunsOnlyExactCommands()
        Run(Sub()
                Dim P = Shown()
                Dim T As Terrain = Forms.Terrain
                P.ToolStripButton11.PerformClick()
                Assert.True(P.ToolStrip3.Visible)
                Assert.False(P.ToolStripContainer1.Visible)
                ' Running an exact command sets the terrain's layout, closes the code window and
                ' swaps ToolStrip3 back for ToolStripContainer1.
                Opened(Of Code)().RichTextBox1.Text = "{XRE:Background.ImageLayout;Tile}"
                P.ToolStripButton15.PerformClick()
                Assert.Equal(ImageLayout.Tile, T.BackgroundImageLayout)
                Assert.Null(Opened(Of Code)())
                Assert.False(P.ToolStrip3.Visible)
                Assert.True(P.ToolStripContainer1.Visible)
                P.AddAPieceOfCodeToolStripMenuItem.PerformClick()
                ' The same command with a trailing space must not run, so the layout stays Tile
                ' instead of Zoom.
                Opened(Of Code)().RichTextBox1.Text = "{XRE:Background.ImageLayout;Zoom} "
                P.ToolStripButton15.PerformClick()
                Assert.Equal(ImageLayout.Tile, T.BackgroundImageLayout)
                P.AddAPieceOfCodeToolStripMenuItem.PerformClick()
                ' Object2 maps to the terrain's PictureBox3, so Object1's PictureBox2 keeps its
                ' Normal mode.
                Opened(Of Code)().RichTextBox1.Text = "{XRE:Object2.SizeMode;Zoom}"
                P.ToolStripButton15.PerformClick()
                Assert.Equal(PictureBoxSizeMode.Zoom, T.PictureBox3.SizeMode)
                Assert.Equal(PictureBoxSizeMode.Normal, T.PictureBox2.SizeMode)
            End Sub)
    End Sub

    <Fact>
    Public Sub CodeToolbarClearsCopiesPastesCutsAndSelects()
        Run(Sub()
                Dim P = Shown()
                P.ToolStripButton11.PerformClick()
                For Each Boton As ToolStripItem In P.ToolStrip3.Items
                    Dim Centro = Boton.Bounds.Location + New Size(Boton.Width \ 2, Boton.Height \ 2)
                    ' Hit-testing each button's centre while skipping invisible controls must land
                    ' on ToolStrip3, so no visible control covers the strip.
                    Assert.Same(P.ToolStrip3, P.GetChildAtPoint(Centro + CType(P.ToolStrip3.Location, Size), GetChildAtPointSkip.Invisible))
                Next
                Dim Texto = Opened(Of Code)().RichTextBox1
                Texto.Text = "Tile the background"
                P.ToolStripButton23.PerformClick()
                Assert.Equal(Texto.TextLength, Texto.SelectionLength)
                P.ToolStripButton20.PerformClick()
                ' After ToolStripButton20 and ToolStripButton16 the box is empty, yet
                ' ToolStripButton19 brings the text back, so the text reached the clipboard before
                ' it was removed; ToolStripButton22 is checked the same way.
                P.ToolStripButton16.PerformClick()
                Assert.Equal("", Texto.Text)
                P.ToolStripButton19.PerformClick()
                Assert.StartsWith("Tile the background", Texto.Text)
                P.ToolStripButton23.PerformClick()
                P.ToolStripButton22.PerformClick()
                Assert.Equal("", Texto.Text)
                P.ToolStripButton19.PerformClick()
                Assert.StartsWith("Tile the background", Texto.Text)
                ' ToolStripButton21 must empty the box while it holds the pasted text.
                P.ToolStripButton21.PerformClick()
                Assert.Equal("", Texto.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub CodeSavedTwiceToOneFileOpensOnce()
        Run(Sub()
                Dim P = Shown()
                P.ToolStripButton11.PerformClick()
                Dim Texto = Opened(Of Code)().RichTextBox1
                Texto.Text = "{XRE:Object1.SizeMode;Center}"
                Dim Archivo = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".trs")
                Choose(Archivo)
                P.ToolStripButton14.PerformClick()
                ' The second save to the same name is answered with Replace, and the file must
                ' then hold the text once, not twice.
                Choose(Archivo, Replace:=True)
                P.ToolStripButton14.PerformClick()
                Assert.Equal("{XRE:Object1.SizeMode;Center}", IO.File.ReadAllText(Archivo))
                Texto.Clear()
                Choose(Archivo)
                ' The same file is chosen again to open, and the loaded text must equal what was
                ' saved.
                P.ToolStripButton17.PerformClick()
                Assert.Equal("{XRE:Object1.SizeMode;Center}", Texto.Text)
                ' A folder that cannot be written, and a file another program holds locked: each says so.
                Dim Mensaje As String = Nothing
                Choose("/proc/" & IO.Path.GetFileName(Archivo), Luego:=Sub(m) Mensaje = Message(m))
                P.ToolStripButton14.PerformClick()
                Assert.Contains(IO.Path.GetFileName(Archivo), Mensaje)
                Mensaje = Nothing
                Texto.Clear()
                ' With FileShare.None this stream holds the file locked, so opening it must report
                ' a message naming the file and leave the box empty.
                Using Cerrojo As New IO.FileStream(Archivo, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None)
                    Choose(Archivo, Luego:=Sub(m) Mensaje = Message(m))
                    P.ToolStripButton17.PerformClick()
                End Using
                Assert.Contains(IO.Path.GetFileName(Archivo), Mensaje)
                Assert.Equal("", Texto.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ZoomPresetsSetTheCodeZoom()
        Run(Sub()
                Dim P = Shown()
                P.ToolStripButton11.PerformClick()
                Dim Texto = Opened(Of Code)().RichTextBox1
                For Each Fila In {(P.ToolStripMenuItem12, P.RichTextBox2), (P.ToolStripMenuItem13, P.RichTextBox3), (P.ToolStripMenuItem14, P.RichTextBox4), (P.ToolStripMenuItem15, P.RichTextBox5)}
                    Fila.Item1.PerformClick()
                    ' Each preset must copy the ZoomFactor of its paired RichTextBox into the code
                    ' box.
                    Assert.Equal(Fila.Item2.ZoomFactor, Texto.ZoomFactor)
                Next
                ' The four source factors must all differ, or a preset that did nothing could
                ' still pass.
                Assert.Equal(4, {P.RichTextBox2, P.RichTextBox3, P.RichTextBox4, P.RichTextBox5}.Select(Function(r) r.ZoomFactor).Distinct().Count())
            End Sub)
    End Sub

End Class
