''' <summary>
''' Drives the client form opened from the menu. It checks that the text boxes follow the navigator,
''' edits the second client, adds one and saves, then deletes the added one and saves again,
''' checking the database each time. A 200-character nome must end in an error message.
''' </summary>
Public Class FrmCrudTests
    <Fact>
    Public Sub NavegaIncluiAlteraEExcluiClientes()
        Dim form = AbrirPeloMenu(Of FrmCrud)("ManutençãoUmaTabelaCRUDToolStripMenuItem")
        Try
            Dim nome = Controle(Of TextBox)(form, "txtNome")
            Dim email = Controle(Of TextBox)(form, "txtEmail")
            Dim salvar = Controle(Of Button)(form, "btnSalvar")
            Dim navegador = Controle(Of BindingNavigator)(form, "bn")
            Dim lista = navegador.BindingSource
            Dim clientes = lista.List.Cast(Of Cliente)().ToList()
            ' The first client shows on opening; MoveNext must then bring the second client's
            ' email.
            Assert.Equal(clientes(0).nome, nome.Text)
            navegador.MoveNextItem.PerformClick()
            Assert.Equal(clientes(1).email, email.Text)
            ' Change the second client, add one and delete it after it is saved.
            Dim alteradoId = clientes(1).clienteid
            Dim marca = "Cliente " & DateTime.Now.Ticks Mod 100000
            Digitar(nome, marca)
            navegador.AddNewItem.PerformClick()
            Digitar(nome, "Novo cliente")
            Digitar(email, "novo@exemplo.com")
            Assert.Equal("Alteração salva com sucesso.", Mensagem(AddressOf salvar.PerformClick))
            ' The form's ListChanged handler left the new client current, and the save has given
            ' it its clienteid.
            Dim novo = CType(lista.Current, Cliente)
            Using contexto As New LanvevioEntities
                Assert.Equal(marca, contexto.Clientes.Where(Function(c) c.clienteid = alteradoId).ToList().Single().nome)
                Assert.Equal("novo@exemplo.com", contexto.Clientes.Where(Function(c) c.clienteid = novo.clienteid).ToList().Single().email)
            End Using
            ' Deletes the current item, which is still the saved new client.
            navegador.DeleteItem.PerformClick()
            Assert.Equal("Alteração salva com sucesso.", Mensagem(AddressOf salvar.PerformClick))
            Using contexto As New LanvevioEntities
                Assert.Empty(contexto.Clientes.Where(Function(c) c.clienteid = novo.clienteid).ToList())
            End Using
            Digitar(nome, New String("x"c, 200))
            Assert.StartsWith("Erro : ", Mensagem(AddressOf salvar.PerformClick))
        Finally
            form.Close()
        End Try
    End Sub
End Class
