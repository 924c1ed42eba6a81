''' <summary>
''' Checks the model against the database directly through LanvevioEntities. It verifies that every
''' entity set reads, that related rows load through Include, and that a product, order and order
''' item can be inserted, changed and deleted together. Single and First always run on lists already
''' fetched with ToList.
''' </summary>
Public Class ModeloTests
    <Fact>
    Public Sub CadaConjuntoLe()
        Using contexto As New LanvevioEntities
            Assert.NotEmpty(contexto.Categorias.ToList())
            Assert.NotEmpty(contexto.Produtos.ToList())
            Assert.NotEmpty(contexto.Clientes.ToList())
            Assert.NotEmpty(contexto.Pedidos.ToList())
            Assert.NotEmpty(contexto.itensPedidos.ToList())
            ' sysdiagrams may have no rows, so only that it reads is checked.
            Assert.NotNull(contexto.sysdiagrams.ToList())
        End Using
    End Sub

    <Fact>
    Public Sub NavegacaoLeViaInclude()
        Using contexto As New LanvevioEntities
            Dim categorias = contexto.Categorias.Include("Produtos").ToList()
            Dim pedidos = contexto.Pedidos.Include("Clientes").Include("itensPedidos.Produtos").ToList()
            Using outro As New LanvevioEntities
                For Each c In categorias
                    Dim id = c.categoriaid
                    ' The expected products come from a second context through a query filtered on
                    ' the category, not from the first context's already loaded objects.
                    Dim esperados = outro.Produtos.Where(Function(p) p.Categorias.categoriaid = id).Select(Function(p) p.produtoid).ToList()
                    Assert.Equal(esperados.OrderBy(Function(x) x), c.Produtos.Select(Function(p) p.produtoid).OrderBy(Function(x) x))
                Next
            End Using
            Dim item = pedidos.SelectMany(Function(p) p.itensPedidos).First()
            Assert.NotNull(item.Produtos)
            ' Include of itensPedidos.Produtos loads each order's items, and the context hands
            ' back one instance per row. The item reached back through its order is therefore the
            ' very same object.
            Assert.Same(item, item.Pedidos.itensPedidos.First(Function(i) i.itensPedidoid = item.itensPedidoid))
            Assert.True(pedidos.Any(Function(p) p.Clientes IsNot Nothing))
        End Using
    End Sub

    <Fact>
    Public Sub InsereAlteraEExcluiComRelacionamentos()
        Dim produtoId, pedidoId, itemId As Integer
        Using contexto As New LanvevioEntities
            Dim categoria = contexto.Categorias.ToList().First()
            Dim cliente = contexto.Clientes.ToList().First()
            Dim produto As New Produto With {.nome = "Produto de teste", .preco = 1.5D, .estoque = 3, .Categorias = categoria}
            Dim pedido As New Pedido With {.data = New Date(2026, 12, 1), .frete = 2D, .Clientes = cliente}
            Dim item As New itensPedido With {.preco = 1.5D, .quantidade = 2, .Produtos = produto, .Pedidos = pedido}
            contexto.AddToProdutos(produto)
            contexto.AddToPedidos(pedido)
            contexto.AddToitensPedidos(item)
            contexto.SaveChanges()
            ' The ids exist only after SaveChanges, which reads back the keys the database
            ' assigned.
            produtoId = produto.produtoid : pedidoId = pedido.pedidoid : itemId = item.itensPedidoid
            Assert.True(produtoId > 0 AndAlso pedidoId > 0 AndAlso itemId > 0)
        End Using
        Using contexto As New LanvevioEntities
            Dim item = contexto.itensPedidos.Where(Function(i) i.itensPedidoid = itemId).ToList().Single()
            item.ProdutosReference.Load()
            item.PedidosReference.Load()
            item.Pedidos.ClientesReference.Load()
            Assert.Equal(produtoId, item.Produtos.produtoid)
            Assert.Equal(pedidoId, item.Pedidos.pedidoid)
            Assert.NotNull(item.Pedidos.Clientes)
            item.Produtos.nome = "Produto alterado"
            ' The category reference is loaded before being cleared, so the context knows which
            ' relationship it must remove on save.
            item.Produtos.CategoriasReference.Load()
            item.Produtos.Categorias = Nothing
            contexto.SaveChanges()
        End Using
        Using contexto As New LanvevioEntities
            Dim produto = contexto.Produtos.Include("Categorias").Where(Function(p) p.produtoid = produtoId).ToList().Single()
            Assert.Equal("Produto alterado", produto.nome)
            Assert.Null(produto.Categorias)
            produto.itensPedidos.Load()
            ' The order item refers to both the product and the order, so all three are deleted in
            ' the same save.
            contexto.DeleteObject(produto.itensPedidos.First())
            contexto.DeleteObject(produto)
            contexto.DeleteObject(contexto.Pedidos.Where(Function(p) p.pedidoid = pedidoId).ToList().Single())
            contexto.SaveChanges()
        End Using
        Using contexto As New LanvevioEntities
            Assert.Empty(contexto.Produtos.Where(Function(p) p.produtoid = produtoId).ToList())
            Assert.Empty(contexto.itensPedidos.Where(Function(i) i.itensPedidoid = itemId).ToList())
        End Using
    End Sub
End Class
