''' <summary>
''' Opens the master-detail form from the menu. For each of the first two categories selected, it
''' checks that the product grid lists exactly that category's products, with its navigation columns
''' hidden. It then edits a category and a product in one save and reads both back. Finally it
''' expects an error message for a 200-character product name, with the form still open.
''' </summary>
Public Class MestreDetalhesTests
    <Fact>
    Public Sub DetalheSegueMestreESalva()
        Dim form = AbrirPeloMenu(Of frmMestreDetalhes)("ExibirMestreDetalhesToolStripMenuItem")
        Try
            Dim categorias = Controle(Of DataGridView)(form, "gdvCategoria")
            Dim produtos = Controle(Of DataGridView)(form, "gdvProdutos")
            Dim salvar = Controle(Of Button)(form, "btnSalvar")
            Using contexto As New LanvevioEntities
                Dim esperadas = contexto.Categorias.Include("Produtos").ToList()
                Assert.Equal(esperadas.Select(Function(c) c.categoriaid).OrderBy(Function(i) i), Ids(categorias, "categoriaid"))
                For Each linha In {0, 1}
                    categorias.CurrentCell = categorias.Rows(linha).Cells("nome")
                    ' Lets the pending selection-change messages run, so the product grid follows
                    ' the new current category before it is read.
                    Application.DoEvents()
                    Dim categoria = esperadas.Single(Function(c) c.categoriaid = CInt(categorias.Rows(linha).Cells("categoriaid").Value))
                    Assert.Equal(categoria.Produtos.Select(Function(p) p.produtoid).OrderBy(Function(i) i), Ids(produtos, "produtoid"))
                    Assert.False(produtos.Columns("Categorias").Visible OrElse produtos.Columns("itensPedidos").Visible)
                Next
            End Using
            Dim categoriaId = CInt(categorias.Rows(1).Cells("categoriaid").Value)
            Dim produtoId = CInt(produtos.Rows(0).Cells("produtoid").Value)
            Dim marca = "T" & DateTime.Now.Ticks Mod 100000
            categorias.Rows(1).Cells("descricao").Value = "Descrição " & marca
            ' The product grid takes focus before its cell is edited, so that moving focus to
            ' Salvar afterwards leaves the grid as a user's click would.
            form.Activate()
            produtos.Focus()
            produtos.Rows(0).Cells("nome").Value = "Produto " & marca
            Assert.True(produtos.Focused AndAlso salvar.Focus(), "o foco não sai da grade de produtos")
            Assert.Equal("Alteração salva com sucesso.", Mensagem(AddressOf salvar.PerformClick))
            Using contexto As New LanvevioEntities
                Assert.Equal("Descrição " & marca, contexto.Categorias.Where(Function(c) c.categoriaid = categoriaId).ToList().Single().descricao)
                Assert.Equal("Produto " & marca, contexto.Produtos.Where(Function(p) p.produtoid = produtoId).ToList().Single().nome)
            End Using
            produtos.Rows(0).Cells("nome").Value = New String("x"c, 200)
            Assert.StartsWith("Erro : ", Mensagem(AddressOf salvar.PerformClick))
            Assert.False(form.IsDisposed)
        Finally
            form.Close()
        End Try
    End Sub
End Class
