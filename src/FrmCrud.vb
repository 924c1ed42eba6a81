Public Class FrmCrud
    Protected clienteContexto As LanvevioEntities
    Private Sub FrmCrud_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        clienteContexto = New LanvevioEntities
        bs.DataSource = clienteContexto.Clientes
        Me.txtNome.DataBindings.Add("Text", bs, "nome")
        Me.txtEmail.DataBindings.Add("Text", bs, "email")
    End Sub
    Private Sub btnSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        Try
            bs.EndEdit()
            clienteContexto.SaveChanges()
            MsgBox("Alteração salva com sucesso.")
        Catch ex As Exception
            MsgBox("Erro : " & ex.Message)
        End Try
    End Sub
End Class
