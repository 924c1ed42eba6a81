Public Class frmMestreDetalhes
    ''' <summary>
    ''' One context for the form's lifetime tracks edits in both grids until saved.
    ''' </summary>
    Protected categoriaContexto As LanvevioEntities
    Private Sub frmMestreDetalhes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        categoriaContexto = New LanvevioEntities
        ' Include loads each category's products so the detail grid has rows to bind.
        Dim query = categoriaContexto.Categorias.Include("Produtos")
        bs.DataSource = query
        Me.gdvCategoria.DataSource = bs
        Me.gdvCategoria.Columns("Produtos").Visible = False
        Me.gdvCategoria.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        ' Binding to bs's Produtos makes this grid follow the selected category; it only reads,
        ' as writing the collection back to the category would fail when the grid loses focus.
        Me.gdvProdutos.DataBindings.Add(New Windows.Forms.Binding("DataSource", bs, "Produtos", True, DataSourceUpdateMode.Never))
    End Sub
    ' Each category's products are a new data source, whose columns the grid makes anew.
    Private Sub gdvProdutos_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles gdvProdutos.DataBindingComplete
        Me.gdvProdutos.Columns("Categorias").Visible = False
        Me.gdvProdutos.Columns("itensPedidos").Visible = False
        Me.gdvProdutos.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
    End Sub
    Private Sub btnSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        Try
            categoriaContexto.SaveChanges()
            MsgBox("Alteração salva com sucesso.")
        Catch ex As Exception
            MsgBox("Erro : " & ex.Message)
        End Try
    End Sub
End Class
