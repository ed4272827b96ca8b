''' <summary>
''' Drives the main window, Principal, through simulated user input and checks what the user would
''' see. Each test runs inside Ui.Run, so it gets its own STA thread, fresh default instances and
''' disposal of every form it opened. Each test first shows the window with Shown. It then raises
''' protected On... handlers through Raise, or clicks buttons and menu items directly, and asserts
''' the resulting bounds, visibility, images, cursors or opened forms. Several tests set the global
''' Cursor.Position, which is why tests in the assembly run one at a time.
''' </summary>
Public Class WindowTests

    ''' <summary>
    ''' Under Mono the window keeps the maximized size on restore: Mono's X11 driver does not see the
    ''' window manager's new state, so only the pictures and cursors are checked then.
    ''' </summary>
    <Fact>
    Public Sub TitleBarMaximizesRestoresAndMinimizes()
        Run(Sub()
                Dim P = Shown()
                Raise(P.PictureBox23, "Click")
                ' Until pumps messages because the maximized bounds may only appear after queued
                ' messages are handled; a false return after five seconds fails the assert.
                Assert.True(Until(Function() P.Bounds = Screen.PrimaryScreen.WorkingArea))
                Assert.True(P.PictureBox14.Visible)
                Assert.False(P.PictureBox23.Visible)
                ' While maximized, the right strip shows the form's own cursor rather than a
                ' resize arrow.
                Assert.Equal(P.Cursor, P.RightR.Cursor)
                Raise(P.PictureBox14, "Click")
                ' After restoring, the edge strips get their resize cursors back: horizontal on
                ' the right strip and diagonal at the corner.
                Assert.Equal(Cursors.SizeWE, P.RightR.Cursor)
                Assert.Equal(Cursors.SizeNWSE, P.EsquinaR.Cursor)
                Assert.True(P.PictureBox23.Visible)
                Raise(P.PictureBox15, "Click")
                Assert.True(Until(Function() P.WindowState = FormWindowState.Minimized))
                ' Minimizing must leave Timer2 stopped.
                Assert.False(P.Timer2.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub TitleBarPicturesShowPressedHoverAndNormal()
        Run(Sub()
                Dim P = Shown()
                Dim Foto = Function(n As Integer) CType(P.Controls.Find("PictureBox" & n, True)(0), PictureBox)
                ' Each row lists picture box numbers: the button, then the boxes holding its
                ' pressed, hover and normal images, found by name anywhere in the form. For
                ' example, in row {10, 7, 8, 9}, PictureBox10 must show PictureBox7's image when
                ' pressed, PictureBox8's on hover and PictureBox9's at rest.
                For Each Fila In {({10, 7, 8, 9}), ({14, 16, 17, 18}), ({15, 19, 20, 21}), ({23, 25, 24, 26}), ({32, 35, 33, 34})}
                    Dim Boton = Foto(Fila(0))
                    Raise(Boton, "MouseDown", Left())
                    Assert.Same(Foto(Fila(1)).Image, Boton.Image)
                    Raise(Boton, "MouseHover")
                    ' A hover or move while the button is held must not replace the pressed image.
                    Raise(Boton, "MouseMove", Left())
                    Assert.Same(Foto(Fila(1)).Image, Boton.Image)
                    Raise(Boton, "MouseUp", Left())
                    ' Release restores the normal image, not the hover one, even though a hover
                    ' was raised while pressed.
                    Assert.Same(Foto(Fila(3)).Image, Boton.Image)
                    Raise(Boton, "MouseHover")
                    Assert.Same(Foto(Fila(2)).Image, Boton.Image)
                    Raise(Boton, "MouseLeave")
                    Assert.Same(Foto(Fila(3)).Image, Boton.Image)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub DraggingEitherToolStripMovesTheWindow()
        Run(Sub()
                Dim P = Shown()
                For Each Barra In {P.ToolStrip1, P.ToolStrip2}
                    Dim Antes = P.Location
                    ' The event arguments stay at 0,0, so the expected move is the cursor's travel
                    ' between the two positions: 50 right and 40 down.
                    Cursor.Position = Antes + New Size(300, 10)
                    Raise(Barra, "MouseDown", Left())
                    Cursor.Position = Antes + New Size(350, 50)
                    Raise(Barra, "MouseMove", Left())
                    Assert.Equal(Antes + New Size(50, 40), P.Location)
                Next
            End Sub)
    End Sub

    ''' <summary>The examples in the edge strips' comments.</summary>
    <Fact>
    Public Sub EdgeStripsResizeTheWindow()
        Run(Sub()
                Dim P = Shown()
                ' Traced from 300,200 at 500x400. The top strip at y 180 keeps the bottom at 600,
                ' giving height 420. The left strip at x 280 keeps the right at 800, giving width
                ' 520. The right and bottom strips at 900,700 give 620x520. The corner at 850,650
                ' gives 570x470.
                P.Bounds = New Rectangle(300, 200, 500, 400)
                Cursor.Position = New Point(500, 180)
                Raise(P.UpR, "MouseMove", Left())
                Assert.Equal(New Rectangle(300, 180, 500, 420), P.Bounds)
                Cursor.Position = New Point(280, 500)
                Raise(P.LeftR, "MouseMove", Left())
                Assert.Equal(New Rectangle(280, 180, 520, 420), P.Bounds)
                Cursor.Position = New Point(900, 700)
                Raise(P.RightR, "MouseMove", Left())
                Raise(P.DownR, "MouseMove", Left())
                Assert.Equal(New Rectangle(280, 180, 620, 520), P.Bounds)
                Cursor.Position = New Point(850, 650)
                Raise(P.EsquinaR, "MouseMove", Left())
                Assert.Equal(New Rectangle(280, 180, 570, 470), P.Bounds)
                ' A move with no button held must leave the size as it is.
                Raise(P.EsquinaR, "MouseMove", New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0))
                Assert.Equal(New Size(570, 470), P.Size)
            End Sub)
    End Sub

    <Fact>
    Public Sub LayerPanelHidesComesBackAndResizes()
        Run(Sub()
                Dim P = Shown()
                ' Button1 and PictureBox32 both hide the layer container and show
                ' ToolStripButton10, which brings it back and hides itself.
                P.Button1.PerformClick()
                Assert.False(P.ToolStripContainer1.Visible)
                Assert.True(P.ToolStripButton10.Visible)
                P.ToolStripButton10.PerformClick()
                Assert.True(P.ToolStripContainer1.Visible)
                Assert.False(P.ToolStripButton10.Visible)
                Raise(P.PictureBox32, "Click")
                Assert.False(P.ToolStripContainer1.Visible)
                Assert.True(P.ToolStripButton10.Visible)
                Raise(P.PictureBox32, "Click")
                Assert.True(P.ToolStripContainer1.Visible)
                ' While PictureBox28 is dragged, the container height follows the event's Y
                ' exactly. On release, a height of 9 becomes 20.
                Raise(P.PictureBox28, "MouseDown", Left())
                Raise(P.PictureBox28, "MouseMove", Left(2, 300))
                Assert.Equal(300, P.ToolStripContainer1.Height)
                Raise(P.PictureBox28, "MouseMove", Left(2, 9))
                Assert.Equal(9, P.ToolStripContainer1.Height)
                Raise(P.PictureBox28, "MouseUp", Left(2, 9))
                Assert.Equal(20, P.ToolStripContainer1.Height)
            End Sub)
    End Sub

    <Fact>
    Public Sub ViewHidesTheToolbarAndShowBringsItBack()
        Run(Sub()
                Dim P = Shown()
                P.ViewToolStripMenuItem.PerformClick()
                Assert.False(P.ToolStrip1.Visible)
                ' With the toolbar hidden, the container grows from 670 to 678 and sits at
                ' Button2's location; shown again, it returns to Button3's location. The View and
                ' Show items swap availability each time.
                Assert.Equal(678, P.ToolStripContainer1.Height)
                Assert.Equal(P.Button2.Location, P.ToolStripContainer1.Location)
                Assert.False(P.ViewToolStripMenuItem.Available)
                P.ShowToolStripMenuItem.PerformClick()
                Assert.True(P.ToolStrip1.Visible)
                Assert.Equal(670, P.ToolStripContainer1.Height)
                Assert.Equal(P.Button3.Location, P.ToolStripContainer1.Location)
                Assert.False(P.ShowToolStripMenuItem.Available)
            End Sub)
    End Sub

    <Fact>
    Public Sub FileAndEditPanelsOpenOneAtATime()
        Run(Sub()
                Dim P = Shown()
                Raise(P.PictureBox43, "Click")
                Assert.True(P.Panel3.Visible)
                ' Clicking the toolbar closes an open file panel.
                Raise(P.ToolStrip1, "Click")
                Assert.False(P.Panel3.Visible)
                Raise(P.PictureBox43, "Click")
                Raise(P.PictureBox49, "Click")
                Assert.True(P.Panel5.Visible)
                Assert.False(P.Panel3.Visible)
                ' Panel7 opens when Button11 is hovered and closes when Button9 is hovered.
                Raise(P.Button11, "MouseHover")
                Assert.True(P.Panel7.Visible)
                Raise(P.Button9, "MouseHover")
                Assert.False(P.Panel7.Visible)
                Raise(P.Button11, "MouseHover")
                ' Hovering the file picture while another panel is open switches to the file panel
                ' and closes both the edit panel and Panel7.
                Raise(P.PictureBox43, "MouseHover")
                Assert.True(P.Panel3.Visible)
                Assert.False(P.Panel5.Visible Or P.Panel7.Visible)
                Raise(P.PictureBox49, "MouseHover")
                Assert.True(P.Panel5.Visible)
                Assert.False(P.Panel3.Visible)
                ' Clicking the picture of the panel that is already open closes it.
                Raise(P.PictureBox49, "Click")
                Assert.False(P.Panel5.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ProjectNameSetsTheTitle()
        Run(Sub()
                Dim P = Shown()
                ' The title label follows the project name as soon as the text box changes, with
                ' no other step.
                P.TextBox5.Text = "Hills"
                Assert.Equal("Terrain Studio - Hills", P.ToolStripLabel3.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ObjectSettingsSetTheTerrainLayout()
        Run(Sub()
                Dim P = Shown()
                ' Forms.Terrain is the default instance on this thread, the same one the settings
                ' form acts on.
                Dim T As Terrain = Forms.Terrain
                P.ToolStripButton12.PerformClick()
                P.ShowObjectSettingsToolStripMenuItem.PerformClick()
                Dim S = Opened(Of Settings)()
                ' Each choice applies as soon as it is selected, with no confirm step. Tile sets
                ' the background layout, and Stretch, Center and None set the size modes of
                ' PictureBox2 to PictureBox4.
                S.ComboBox1.SelectedItem = "Tile"
                S.ComboBox2.SelectedItem = "Stretch"
                S.ComboBox3.SelectedItem = "Center"
                S.ComboBox4.SelectedItem = "None"
                Assert.Equal(ImageLayout.Tile, T.BackgroundImageLayout)
                Assert.Equal(PictureBoxSizeMode.StretchImage, T.PictureBox2.SizeMode)
                Assert.Equal(PictureBoxSizeMode.CenterImage, T.PictureBox3.SizeMode)
                Assert.Equal(PictureBoxSizeMode.Normal, T.PictureBox4.SizeMode)
            End Sub)
    End Sub

    <Fact>
    Public Sub HelpNamesTheCodeCommands()
        Run(Sub()
                Shown().HelpToolStripMenuItem.PerformClick()
                Dim Texto = Opened(Of Welcome)().Label1.Text
                ' Help opens Welcome, whose label lists code commands written as
                ' {XRE:Target.Property;Value}.
                Assert.Contains("{XRE:Background.ImageLayout;Zoom}", Texto)
                Assert.Contains("{XRE:Object1.SizeMode;Zoom}", Texto)
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutOpensOurPage()
        Run(Sub()
                Dim P = Shown()
                P.AboutTerrainStudioToolStripMenuItem.PerformClick()
                ' The first Clearing form is closed before ToolStripButton9 is clicked, so the
                ' final check sees the form that the button opened.
                Assert.Equal("Our Page", Opened(Of Clearing)().Text)
                Opened(Of Clearing)().Close()
                P.ToolStripButton9.PerformClick()
                Assert.True(Opened(Of Clearing)().Visible)
            End Sub)
    End Sub

End Class
