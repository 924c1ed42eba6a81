Public Class ModeloTests
    <Fact>
    Public Sub CadaConjuntoLe()
        Using contexto As New LanvevioEntities
            Assert.NotEmpty(contexto.Categorias.ToList())
            Assert.NotEmpty(contexto.Produtos.ToList())
            Assert.NotEmpty(contexto.Clientes.ToList())
            Assert.NotEmpty(contexto.Pedidos.ToList())
            Assert.NotEmpty(contexto.itensPedidos.ToList())
            contexto.sysdiagrams.ToList()
        End Using
    End Sub
End Class
