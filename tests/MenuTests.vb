''' <summary>
''' Starts the real application object and reads its main form and Entity Framework menu from a
''' timer tick once its message loop runs, then clicks Sair. Run returning, with the menu disposed,
''' shows that Sair ends the application.
''' </summary>
Public Class MenuTests
    <Fact>
    Public Sub IniciaNoFrmMenuESairEncerra()
        Dim app = CType(Activator.CreateInstance(GetType(frmMenu).Assembly.GetType("EF_Crud1.My.MyApplication"), True),
                        Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase)
        Dim menu As Form = Nothing, itens As String() = Nothing
        ' The timer fires only after Run has started the loop and shown the main form; it stops
        ' itself so that it acts once.
        Dim relogio As New Timer With {.Interval = 300}
        AddHandler relogio.Tick, Sub()
                                     relogio.Stop()
                                     menu = app.ApplicationContext.MainForm
                                     Dim ef = CType(menu.MainMenuStrip.Items("mnuEntityFramework"), ToolStripMenuItem)
                                     itens = ef.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToArray()
                                     menu.MainMenuStrip.Items("mnuSair").PerformClick()
                                 End Sub
        relogio.Start()
        app.Run(New String() {})
        Assert.IsType(Of frmMenu)(menu)
        Assert.Equal(7, itens.Length)
        Assert.Contains("Exibir Mestre Detalhes", itens)
        Assert.True(menu.IsDisposed)
    End Sub
End Class
