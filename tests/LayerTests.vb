''' <summary>
''' Checks Principal's four layer slots, the background and three objects, through their editors,
''' their routes onto the Terrain form and their erasers. Each test repeats one action through every
''' listed toolbar button, menu item and form button, then checks the slot's picture, name box, line
''' shape and the shared Label1. PictureBox11's image stands for an empty picture, both on Principal
''' and on the terrain. Slot four has no line shape, so its entries carry Nothing and those checks
''' fall back to a fixed answer.
''' </summary>
Public Class LayerTests

    <Fact>
    Public Sub EveryEntryPointOpensItsEditor()
        Run(Sub()
                Dim P = Shown()
                ' Each editor type maps to its five entry points, and the rows line up by slot, so
                ' Object1 goes with ToolStripButton5 and Button15.
                Dim Entradas As New Dictionary(Of Type, Action()) From {
                    {GetType(Background), {AddressOf P.ToolStripButton4.PerformClick, AddressOf P.AddAnBackgroundToolStripMenuItem.PerformClick, AddressOf P.EditBackgroundToolStripMenuItem.PerformClick, AddressOf P.EditBackgroundToolStripMenuItem1.PerformClick, Sub() Press(P, P.Button16)}},
                    {GetType(Object1), {AddressOf P.ToolStripButton5.PerformClick, AddressOf P.Object1ToolStripMenuItem.PerformClick, AddressOf P.EditObejct1ToolStripMenuItem.PerformClick, AddressOf P.ToolStripMenuItem1.PerformClick, Sub() Press(P, P.Button15)}},
                    {GetType(Object2), {AddressOf P.ToolStripButton7.PerformClick, AddressOf P.Object2ToolStripMenuItem.PerformClick, AddressOf P.EditObejct2ToolStripMenuItem.PerformClick, AddressOf P.ToolStripMenuItem5.PerformClick, Sub() Press(P, P.Button14)}},
                    {GetType(Object3), {AddressOf P.ToolStripButton8.PerformClick, AddressOf P.Object3ToolStripMenuItem.PerformClick, AddressOf P.EditObejct3ToolStripMenuItem.PerformClick, AddressOf P.ToolStripMenuItem8.PerformClick, Sub() Press(P, P.Button13)}}}
                For Each Editor In Entradas
                    For Each Entrada In Editor.Value
                        Entrada()
                        ' The open editor is fetched as a Background, so the exact runtime type
                        ' check is what proves this entry opened this key's editor and not another
                        ' of the four.
                        Dim Abierto = Opened(Of Background)()
                        Assert.Same(Editor.Key, Abierto.GetType())
                        Abierto.Close()
                    Next
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub EditorsFillTheirSlotAndACancelledDialogChangesNothing()
        Run(Sub()
                Dim P = Shown()
                ' Each tuple holds the opening action, the slot's picture, its name box and its
                ' line shape, which the last slot lacks.
                Dim Slots = {(New Action(AddressOf P.ToolStripButton4.PerformClick), P.PictureBox1, P.TextBox4, P.LineShape2),
                             (New Action(AddressOf P.ToolStripButton5.PerformClick), P.PictureBox2, P.TextBox3, P.LineShape3),
                             (New Action(AddressOf P.ToolStripButton7.PerformClick), P.PictureBox3, P.TextBox2, P.LineShape4),
                             (New Action(AddressOf P.ToolStripButton8.PerformClick), P.PictureBox4, P.TextBox1, Nothing)}
                For Each Slot In Slots
                    Slot.Item1()
                    ' The dialog raised by Button1 is closed without a choice, so the slot's
                    ' picture must stay hidden and the editor stay open.
                    Answer(Sub(f) f.Close())
                    Opened(Of Background)().Button1.PerformClick()
                    Assert.False(Slot.Item2.Visible)
                    Choose(Png(Drawing.Color.Green))
                    Opened(Of Background)().Button1.PerformClick()
                    ' Once a file is chosen, the editor closes itself and the slot shows that
                    ' image with its name box and line.
                    Assert.Null(Opened(Of Background)())
                    Assert.Equal(Drawing.Color.Green.ToArgb(), Color(Slot.Item2.Image).ToArgb())
                    Assert.True(Slot.Item2.Visible And Slot.Item3.Visible)
                    ' Slot four has no line shape; If turns the missing Visible into True so the
                    ' check still passes.
                    Assert.True(If(Slot.Item4?.Visible, True))
                Next
                Assert.True(P.Label1.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub SlotsGoOnTheTerrain()
        Run(Sub()
                Dim P = Shown()
                P.ToolStripButton6.PerformClick()
                Dim T = Opened(Of Terrain)()
                For Each Foto In {P.PictureBox1, P.PictureBox2, P.PictureBox3, P.PictureBox4}
                    Foto.Image = Image.FromFile(Png(Drawing.Color.Green))
                Next
                ' The double-click and the Add to terrain item must both put the same Image object
                ' onto the terrain's background, not a copy of it.
                Raise(P.PictureBox1, "DoubleClick")
                Assert.Same(P.PictureBox1.Image, T.BackgroundImage)
                T.BackgroundImage = Nothing
                P.AddToTerrainToolStripMenuItem.PerformClick()
                Assert.Same(P.PictureBox1.Image, T.BackgroundImage)
                For Each Fila In {(P.PictureBox2, T.PictureBox2, P.ToolStripMenuItem3), (P.PictureBox3, T.PictureBox3, P.ToolStripMenuItem6), (P.PictureBox4, T.PictureBox4, P.ToolStripMenuItem9)}
                    Fila.Item3.PerformClick()
                    Assert.Same(Fila.Item1.Image, Fila.Item2.Image)
                    ' Each object's menu item passes the image across but leaves the terrain
                    ' picture hidden; the double-click also shows it.
                    Assert.False(Fila.Item2.Visible)
                    Fila.Item2.Image = Nothing
                    Raise(Fila.Item1, "DoubleClick")
                    Assert.Same(Fila.Item1.Image, Fila.Item2.Image)
                    Assert.True(Fila.Item2.Visible)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub EveryEraserClearsItsLayer()
        Run(Sub()
                Dim P = Shown()
                Dim T As Terrain = Forms.Terrain
                ' Each layer lists its picture, name box, line shape and three eraser routes: two
                ' menu items and a form button.
                Dim Capas = {(P.PictureBox1, P.TextBox4, P.LineShape2, New Action() {AddressOf P.ClearToolStripMenuItem.PerformClick, AddressOf P.DeleteToolStripMenuItem.PerformClick, Sub() Press(P, P.Button9)}),
                             (P.PictureBox2, P.TextBox3, P.LineShape3, New Action() {AddressOf P.DeleteObejct1ToolStripMenuItem.PerformClick, AddressOf P.ToolStripMenuItem4.PerformClick, Sub() Press(P, P.Button8)}),
                             (P.PictureBox3, P.TextBox2, P.LineShape4, New Action() {AddressOf P.DeleteObejct2ToolStripMenuItem.PerformClick, AddressOf P.ToolStripMenuItem7.PerformClick, Sub() Press(P, P.Button7)}),
                             (P.PictureBox4, P.TextBox1, Nothing, New Action() {AddressOf P.DeleteObject3ToolStripMenuItem.PerformClick, AddressOf P.ToolStripMenuItem10.PerformClick, Sub() Press(P, P.Button10)})}
                Dim EnTerreno = {Function() T.BackgroundImage, Function() T.PictureBox2.Image, Function() T.PictureBox3.Image, Function() T.PictureBox4.Image}
                For i = 0 To 3
                    For Each Borrar In Capas(i).Item4
                        ' Every pass rebuilds the filled state, so each eraser is judged on its
                        ' own and not on a slot that an earlier route already cleared.
                        P.ToolStripButton6.PerformClick()
                        P.Label1.Visible = True
                        Capas(i).Item1.Visible = True
                        Capas(i).Item2.Visible = True
                        Capas(i).Item2.Text = "Rock"
                        If Capas(i).Item3 IsNot Nothing Then Capas(i).Item3.Visible = True
                        ' The double-click puts the layer onto the terrain, so the eraser must
                        ' clear it there as well.
                        Raise(Capas(i).Item1, "DoubleClick")
                        Borrar()
                        Assert.Same(P.PictureBox11.Image, Capas(i).Item1.Image)
                        Assert.Same(P.PictureBox11.Image, EnTerreno(i)())
                        Assert.False(Capas(i).Item1.Visible Or Capas(i).Item2.Visible)
                        Assert.Equal("Name", Capas(i).Item2.Text)
                        Assert.False(If(Capas(i).Item3?.Visible, False))
                        ' Only erasing the background (i = 0) hides Label1; for i = 1 to 3 the
                        ' expected value is True, so Label1 stays shown.
                        Assert.Equal(i > 0, P.Label1.Visible)
                    Next
                Next
            End Sub)
    End Sub

End Class
