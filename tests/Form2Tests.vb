''' <summary>
''' Adds a product with no category, then opens the product list from the menu. It checks that every
''' product's shown categoria matches its loaded category name, and that the added product shows
''' Nothing. The Finally block deletes that product again.
''' </summary>
Public Class Form2Tests
    <Fact>
    Public Sub ListaProdutosComOsNomesDasCategorias()
        Dim semCategoria As New Produto With {.nome = "Sem categoria"}
        Using contexto As New LanvevioEntities
            contexto.AddToProdutos(semCategoria)
            contexto.SaveChanges()
        End Using
        Dim form = AbrirPeloMenu(Of Form2)("ExibindoDadosRelacionadosToolStripMenuItem")
        Try
            Dim grade = Controle(Of DataGridView)(form, "gdvProdutos")
            ' Keyed by produtoid, so a lookup below throws if a product is missing from the grid.
            Dim mostrados = grade.Rows.Cast(Of DataGridViewRow)().ToDictionary(Function(r) CInt(r.Cells("produtoid").Value), Function(r) CStr(r.Cells("categoria").Value))
            Using contexto As New LanvevioEntities
                Dim produtos = contexto.Produtos.Include("Categorias").ToList()
                Assert.Equal(produtos.Count, grade.Rows.Count)
                For Each p In produtos
                    Assert.Equal(If(p.Categorias Is Nothing, Nothing, p.Categorias.nome), mostrados(p.produtoid))
                Next
            End Using
            ' This product has no category, so its row must show no name rather than being left
            ' out of the list.
            Assert.Null(mostrados(semCategoria.produtoid))
        Finally
            form.Close()
            Using contexto As New LanvevioEntities
                contexto.DeleteObject(contexto.Produtos.Where(Function(p) p.produtoid = semCategoria.produtoid).ToList().Single())
                contexto.SaveChanges()
            End Using
        End Try
    End Sub
End Class
