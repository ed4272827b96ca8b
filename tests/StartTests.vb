''' <summary>
''' Runs the program's real entry point inside a fresh AppDomain and checks that the splash leads to
''' the default Principal, and that closing Principal by either route ends the program. Start runs
''' inside that domain, and its results come back only as domain data, which the test reads after
''' DoCallBack returns.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' The program starts in a domain of its own, so that its splash is made fresh, as at a real start.
    ''' It is closed by the close picture, or by File > Exit.
    ''' </summary>
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub SplashShowsPrincipalAndClosingItEndsTheProgram(ByVal PorMenu As Boolean)
        Dim Dominio = AppDomain.CreateDomain("Start", Nothing, AppDomain.CurrentDomain.SetupInformation)
        Try
            Dominio.SetData("PorMenu", PorMenu)
            Dominio.DoCallBack(AddressOf Start)
            ' A key Start never set reads as Nothing, which converts to False, so this passes
            ' unless the 60-second guard fired.
            Assert.False(Dominio.GetData("Colgado"))
            Assert.True(Dominio.GetData("Mismo"))
            Assert.InRange(CInt(Dominio.GetData("Cuenta")), 500, 502)
            Assert.True(Dominio.GetData("Cerrado"))
        Finally
            AppDomain.Unload(Dominio)
        End Try
    End Sub

    Private Shared Sub Start()
        Dim Dominio = AppDomain.CurrentDomain
        ' Polls every 20 ms until a Principal is visible, then stops so the checks and the close
        ' run once.
        Dim Reloj As New System.Windows.Forms.Timer With {.Interval = 20}
        AddHandler Reloj.Tick, Sub()
                                   Dim Visto = Application.OpenForms.OfType(Of Principal).FirstOrDefault(Function(f) f.Visible)
                                   If Visto Is Nothing Then Return
                                   Reloj.Stop()
                                   Dominio.SetData("Mismo", Forms.m_Principal Is Visto)
                                   Dominio.SetData("Cuenta", Splash_Screen2.Controls("Label1").Text)
                                   If Dominio.GetData("PorMenu") Then Visto.ExitToolStripMenuItem.PerformClick() Else Raise(Visto.PictureBox10, "Click")
                               End Sub
        Reloj.Start()
        Dim Limite As New System.Windows.Forms.Timer With {.Interval = 60000}
        AddHandler Limite.Tick, Sub()
                                    Dominio.SetData("Colgado", True)
                                    Application.ExitThread()
                                End Sub
        Limite.Start()
        ' The entry point runs the program's message loop on this thread and returns only when
        ' that loop ends, by the close or by the guard's ExitThread.
        GetType(Principal).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        Dominio.SetData("Cerrado", Splash_Screen2.IsDisposed)
    End Sub

End Class
