''' <summary>
''' Edits Clientes one record at a time: two text boxes bind to the nome and email of bs's current
''' item. One context lives as long as the form and holds every change until Salvar writes them
''' together.
''' </summary>
Public Class FrmCrud
    Protected clienteContexto As LanvevioEntities
    Private Sub FrmCrud_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        clienteContexto = New LanvevioEntities
        bs.DataSource = clienteContexto.Clientes
        Me.txtNome.DataBindings.Add("Text", bs, "nome")
        Me.txtEmail.DataBindings.Add("Text", bs, "email")
    End Sub
    ' O novo cliente vai para o contexto ao entrar na lista, que passa a mostrá-lo.
    Private Sub bs_AddingNew(ByVal sender As Object, ByVal e As System.ComponentModel.AddingNewEventArgs) Handles bs.AddingNew
        e.NewObject = New Cliente
    End Sub
    Private Sub bs_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles bs.ListChanged
        ' Moves the current position to the row just added, so the text boxes show the new client
        ' at once instead of the one before it.
        If e.ListChangedType = System.ComponentModel.ListChangedType.ItemAdded Then bs.Position = e.NewIndex
    End Sub
    Private Sub btnSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        Try
            clienteContexto.SaveChanges()
            MsgBox("Alteração salva com sucesso.")
        Catch ex As Exception
            MsgBox("Erro : " & ex.Message)
        End Try
    End Sub
End Class
