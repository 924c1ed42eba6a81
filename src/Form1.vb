''' <summary>
''' Edits the Categorias set in a grid through bs, hiding the Produtos navigation column. One
''' context lives as long as the form, so grid changes wait there until Salvar writes them together.
''' </summary>
Public Class Form1
    Protected categoriaContexto As LanvevioEntities
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        categoriaContexto = New LanvevioEntities
        bs.DataSource = categoriaContexto.Categorias
        Me.gdvCategoria.DataSource = bs
        Me.gdvCategoria.Columns("Produtos").Visible = False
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
