''' <summary>
''' Checks that Principal's Timer1 shows the licence message when Label2's count reaches 1000, then
''' restarts the count and keeps running.
''' </summary>
Public Class LicenceTests

    <Fact>
    Public Sub MessageComesAt1000TicksAndTheCountStartsAgain()
        Run(Sub()
                Dim Principal As Principal = Forms.Principal
                Principal.Show()
                ' Starting at 998 keeps the wait short; Label2 is read while the message is open
                ' and must read 1000 at that moment.
                Principal.Label2.Text = "998"
                Dim Mensaje As String = Nothing, Cuenta As String = Nothing
                Answer(Sub(f)
                           Cuenta = Principal.Label2.Text
                           Mensaje = Message(f)
                       End Sub)
                Assert.True(Until(Function() Mensaje IsNot Nothing))
                Assert.Equal("Product no license!", Mensaje)
                Assert.Equal("1000", Cuenta)
                Assert.True(Until(Function() Principal.Label2.Text = "2"))
                Assert.True(Principal.Timer1.Enabled)
            End Sub)
    End Sub

End Class
