<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on a thread of its own, as a program's UI thread: it gets fresh default
''' instances, and the forms it opened are disposed at its end.
''' </summary>
Module Ui

    Sub Run(ByVal Body As Action)
        Dim Fallo As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Dim Hilo As New Threading.Thread(Sub()
                                             Try
                                                 Body()
                                             Catch ex As Exception
                                                 Fallo = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                                             Finally
                                                 For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                                     f.Dispose()
                                                 Next
                                             End Try
                                         End Sub)
        Hilo.SetApartmentState(Threading.ApartmentState.STA)
        Hilo.Start()
        Hilo.Join()
        If Fallo IsNot Nothing Then Fallo.Throw()
    End Sub

    ''' <summary>The program's My.Forms: its default instances on this thread.</summary>
    Function Forms() As Object
        Return GetType(Principal).Assembly.GetType("My.MyProject").GetProperty("Forms", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
    End Function

    ''' <summary>Pumps messages until the condition holds; false after five seconds.</summary>
    Function Until(ByVal Condition As Func(Of Boolean)) As Boolean
        Dim Limite = Date.Now.AddSeconds(5)
        Do Until Condition()
            If Date.Now > Limite Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        Return True
    End Function

    ''' <summary>Runs Action on the next form that opens (a modal dialog or message box).</summary>
    Sub Answer(ByVal Action As Action(Of Form))
        Dim Antes = Application.OpenForms.Cast(Of Form).ToList()
        Dim Reloj As New System.Windows.Forms.Timer With {.Interval = 20}
        AddHandler Reloj.Tick, Sub()
                                   Dim Nuevo = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso Not Antes.Contains(f))
                                   If Nuevo Is Nothing Then Return
                                   Reloj.Dispose()
                                   ' Mono's file dialog makes thumbnails on a thread that waits for this one: let it finish first.
                                   Dim Espera = Date.Now.AddMilliseconds(300)
                                   Until(Function() Date.Now > Espera)
                                   Action(Nuevo)
                               End Sub
        Reloj.Start()
    End Sub

    ''' <summary>The program's Principal, shown as the splash shows it.</summary>
    Function Shown() As Principal
        Dim P As Principal = Forms.Principal
        P.Show()
        Return P
    End Function

    ''' <summary>Raises a control's event through its protected On... method, as a user's mouse does.</summary>
    Sub Raise(ByVal Control As Object, ByVal Evento As String, Optional ByVal e As EventArgs = Nothing)
        e = If(e, EventArgs.Empty)
        Control.GetType().GetMethod("On" & Evento, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(Control, {e})
    End Sub

    Function Left(Optional ByVal X As Integer = 0, Optional ByVal Y As Integer = 0) As MouseEventArgs
        Return New MouseEventArgs(MouseButtons.Left, 1, X, Y, 0)
    End Function

    ''' <summary>Answers the next file dialog with a file name, as a user types it and presses Open or Save; Luego answers the form that follows.</summary>
    Sub Choose(ByVal Archivo As String, Optional ByVal Replace As Boolean = False, Optional ByVal Luego As Action(Of Form) = Nothing)
        Answer(Sub(f)
                   f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Archivo
                   If Replace Then Answer(Sub(m) m.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick())
                   If Luego IsNot Nothing Then Answer(Luego)
                   f.Controls.OfType(Of Button).First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
               End Sub)
    End Sub

    ''' <summary>Clicks a menu item in its open menu, as a user does.</summary>
    Sub Pick(ByVal Item As ToolStripMenuItem)
        CType(Item.OwnerItem, ToolStripDropDownItem).ShowDropDown()
        Item.PerformClick()
    End Sub

    ''' <summary>A new PNG file of one colour.</summary>
    Function Png(ByVal Color As Color) As String
        Dim Archivo = IO.Path.Combine(IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())).FullName, "Layer.png")
        Using Imagen As New Bitmap(40, 30), g = Graphics.FromImage(Imagen)
            g.Clear(Color)
            Imagen.Save(Archivo, Imaging.ImageFormat.Png)
        End Using
        Return Archivo
    End Function

    ''' <summary>Clicks a button of the file or edit panels, opening its panel first as a user does.</summary>
    Sub Press(ByVal P As Principal, ByVal Boton As Button)
        If Boton.Parent Is P.Panel3 And Not P.Panel3.Visible Then Raise(P.PictureBox43, "Click")
        If Boton.Parent IsNot P.Panel3 And Not P.Panel5.Visible Then Raise(P.PictureBox49, "Click")
        If Boton.Parent Is P.Panel7 Then Raise(P.Button11, "MouseHover")
        Boton.PerformClick()
    End Sub

    Function Color(ByVal Imagen As Image) As Color
        Return CType(Imagen, Bitmap).GetPixel(1, 1)
    End Function

    ''' <summary>Closes a message box, as a user presses OK, and gives its text.</summary>
    Function Message(ByVal Caja As Form) As String
        Message = Caja.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Caja)
        Caja.Close()
    End Function

    Function Opened(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).FirstOrDefault()
    End Function

End Module
