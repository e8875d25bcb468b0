''' <summary>
''' Checks that a simulator memory write shows in Read_Write_Reg after one Read_Write_Timer tick.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub LoadJoinsThePanelToTheSimulator()
        Ui(Sub()
               Sim.setmem(&H1800, &H5A)
               Tick(F.Read_Write_Timer)
               Assert.Equal("5A", F.Read_Write_Reg.Text)
           End Sub)
    End Sub
End Class
