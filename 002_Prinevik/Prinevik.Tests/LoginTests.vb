Public Class LoginTests
    Implements IClassFixture(Of ServerFixture)

    Public Sub New(server As ServerFixture)
        server.Point()
    End Sub

    <Fact>
    Public Sub AgentStrategy_AcceptsTheRightPassword_RefusesAWrongOne()
        Dim strategy As New LoginAgenteStrategy
        Dim ok = strategy.Login("agente1", "segreta1")
        Assert.True(ok.Retval)
        Assert.Equal("Mario Rossi", ok.Msg)
        Assert.False(strategy.Login("agente1", "sbagliata").Retval)
    End Sub

    <Fact>
    Public Sub DistributorStrategy_AcceptsTheRightPassword_RefusesAWrongOne()
        Dim strategy As New LoginDistributoreStrategy
        Dim ok = strategy.Login("C1001-1", "segreta2")
        Assert.True(ok.Retval)
        Assert.Equal("Ferramenta Bianchi", ok.Msg)
        Assert.False(strategy.Login("C1001-1", "sbagliata").Retval)
    End Sub
End Class
