Imports System.Threading

''' <summary>
''' Runs each test on a thread of its own, as a program's UI thread: it gets fresh default
''' instances, and the forms it opened are disposed at its end.
''' </summary>
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
Module Ui

    Sub Run(ByVal Body As Action)
        Dim Fallo As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Dim Hilo As New Thread(Sub()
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
        Hilo.SetApartmentState(ApartmentState.STA)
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
            Thread.Sleep(5)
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
                                   Action(Nuevo)
                               End Sub
        Reloj.Start()
    End Sub

End Module
