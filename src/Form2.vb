Public Class Form2
    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim contexto As New LanvevioEntities
        ' A navegação p.Categorias traz o nome da categoria de cada produto.
        Dim query = From p In contexto.Produtos _
                    Select p.produtoid, p.nome, p.preco, p.estoque, categoria = p.Categorias.nome
        Me.gdvProdutos.DataSource = query.ToList()
        Me.gdvProdutos.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
    End Sub
End Class
