Public Class LicenceTests

    <Fact>
    Public Sub MessageComesAt1000TicksAndTheCountStartsAgain()
        Run(Sub()
                Dim Principal As Principal = Forms.Principal
                Principal.Show()
                Principal.Label2.Text = "998"
                Dim Mensaje As String = Nothing, Cuenta As String = Nothing
                Answer(Sub(f)
                           Mensaje = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                           Cuenta = Principal.Label2.Text
                           f.Close()
                       End Sub)
                Assert.True(Until(Function() Mensaje IsNot Nothing))
                Assert.Equal("Product no license!", Mensaje)
                Assert.Equal("1000", Cuenta)
                Assert.True(Until(Function() Principal.Label2.Text = "2"))
                Assert.True(Principal.Timer1.Enabled)
            End Sub)
    End Sub

End Class
