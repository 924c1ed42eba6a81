''' <summary>
''' Drives the category grid opened from the menu. It checks that the grid lists every category id
''' and hides Produtos. It then adds a row and saves, edits another row's descricao, and removes the
''' added row in a second save, reading each result back through fresh contexts. A 200-character
''' nome at the end must make the save report an error.
''' </summary>
Public Class Form1Tests
    <Fact>
    Public Sub IncluiAlteraEExcluiCategoriasPelaGrade()
        Dim form = AbrirPeloMenu(Of Form1)("ManutençãoEmUmaÚnicaTabelaToolStripMenuItem")
        Try
            Dim grade = Controle(Of DataGridView)(form, "gdvCategoria")
            Dim salvar = Controle(Of Button)(form, "btnSalvar")
            Dim lista = CType(grade.DataSource, BindingSource)
            Using contexto As New LanvevioEntities
                Assert.Equal(contexto.Categorias.ToList().Select(Function(c) c.categoriaid).OrderBy(Function(i) i), Ids(grade, "categoriaid"))
            End Using
            Assert.False(grade.Columns("Produtos").Visible)
            ' A new row in the grid's list (Mono's BindingSource does not hand EndNew on to it).
            Dim nova = CType(CType(lista.List, ComponentModel.IBindingList).AddNew(), Categoria)
            nova.nome = "Nova"
            ' Commits the pending addition at the last index, the one AddNew just used.
            CType(lista.List, ComponentModel.ICancelAddNew).EndNew(lista.Count - 1)
            Assert.Equal("Alteração salva com sucesso.", Mensagem(AddressOf salvar.PerformClick))
            ' The id is read only after the save, once the database has assigned it.
            Dim novaId = nova.categoriaid
            Using contexto As New LanvevioEntities
                Assert.Equal("Nova", contexto.Categorias.Where(Function(c) c.categoriaid = novaId).ToList().Single().nome)
            End Using
            Dim linha = grade.Rows.Cast(Of DataGridViewRow)().First(Function(r) Not r.IsNewRow AndAlso CInt(r.Cells("categoriaid").Value) <> novaId)
            Dim alteradaId = CInt(linha.Cells("categoriaid").Value)
            Dim descricao = "Descrição " & DateTime.Now.Ticks Mod 100000
            linha.Cells("descricao").Value = descricao
            ' Removing the added category through the list, found by its grid row's index, is what
            ' the second save must turn into a delete.
            lista.RemoveAt(grade.Rows.Cast(Of DataGridViewRow)().Single(Function(r) Not r.IsNewRow AndAlso CInt(r.Cells("categoriaid").Value) = novaId).Index)
            Assert.Equal("Alteração salva com sucesso.", Mensagem(AddressOf salvar.PerformClick))
            Using contexto As New LanvevioEntities
                Assert.Equal(descricao, contexto.Categorias.Where(Function(c) c.categoriaid = alteradaId).ToList().Single().descricao)
                Assert.Empty(contexto.Categorias.Where(Function(c) c.categoriaid = novaId).ToList())
            End Using
            linha.Cells("nome").Value = New String("x"c, 200)
            Assert.StartsWith("Erro : ", Mensagem(AddressOf salvar.PerformClick))
        Finally
            form.Close()
        End Try
    End Sub
End Class
