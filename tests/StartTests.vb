Public Class StartTests

    ''' <summary>
    ''' The program starts in a domain of its own, so that its splash is made fresh, as at a real start.
    ''' </summary>
    <Fact>
    Public Sub SplashShowsPrincipalAndClosingItEndsTheProgram()
        Dim Dominio = AppDomain.CreateDomain("Start", Nothing, AppDomain.CurrentDomain.SetupInformation)
        Try
            Dominio.DoCallBack(AddressOf Start)
        Finally
            AppDomain.Unload(Dominio)
        End Try
    End Sub

    Private Shared Sub Start()
        Dim Visto As Principal = Nothing, PorDefecto As Principal = Nothing, Cuenta As String = Nothing
        Dim Reloj As New System.Windows.Forms.Timer With {.Interval = 20}
        AddHandler Reloj.Tick, Sub()
                                   Visto = Application.OpenForms.OfType(Of Principal).FirstOrDefault(Function(f) f.Visible)
                                   If Visto Is Nothing Then Return
                                   Reloj.Stop()
                                   PorDefecto = Forms.m_Principal
                                   Cuenta = Splash_Screen2.Controls("Label1").Text
                                   Visto.Close()
                               End Sub
        Reloj.Start()
        GetType(Principal).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        Assert.Same(PorDefecto, Visto)
        Assert.InRange(CInt(Cuenta), 500, 502)
        Assert.True(Splash_Screen2.IsDisposed)
    End Sub

End Class
