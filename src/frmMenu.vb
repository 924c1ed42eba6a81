''' <summary>
''' Serves as a navigation menu: each menu item calls Show on the Visual Basic default instance of
''' another form (Form1, Form2, FrmCrud or frmMestreDetalhes), so those forms open alongside this
''' one, and the exit item closes only this menu form.
''' </summary>
Public Class frmMenu

    Private Sub ManutençãoEmUmaÚnicaTabelaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManutençãoEmUmaÚnicaTabelaToolStripMenuItem.Click
        Form1.Show()
    End Sub

    Private Sub ExibindoDadosRelacionadosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExibindoDadosRelacionadosToolStripMenuItem.Click
        Form2.Show()
    End Sub

    Private Sub ManutençãoUmaTabelaCRUDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManutençãoUmaTabelaCRUDToolStripMenuItem.Click
        FrmCrud.Show()
    End Sub

    Private Sub mnuSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSair.Click
        Me.Close()
    End Sub

    Private Sub ExibirMestreDetalhesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExibirMestreDetalhesToolStripMenuItem.Click
        frmMestreDetalhes.Show()
    End Sub
End Class
