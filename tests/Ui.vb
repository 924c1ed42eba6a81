' Helpers that drive the program's forms as a user does: through frmMenu and by control names.
Module Ui
    ' Clicks an item of the Entity Framework menu of a new frmMenu and returns the form it shows.
    Function AbrirPeloMenu(Of T As Form)(item As String) As T
        Dim menu As New frmMenu
        Dim ef = CType(menu.MainMenuStrip.Items("mnuEntityFramework"), ToolStripMenuItem)
        ef.DropDownItems(item).PerformClick()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    Function Controle(Of T As Control)(form As Form, nome As String) As T
        Return CType(form.Controls.Find(nome, True).Single(), T)
    End Function

    ' Types into a text box as a user does: the focus comes in and leaves for the next control.
    Sub Digitar(caixa As TextBox, texto As String)
        caixa.FindForm().Activate()
        caixa.Focus()
        caixa.Text = texto
        caixa.Parent.SelectNextControl(caixa, True, True, True, True)
    End Sub

    ' The ids in a grid's column, in order, without the new row.
    Function Ids(grade As DataGridView, coluna As String) As List(Of Integer)
        Return grade.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CInt(r.Cells(coluna).Value)).OrderBy(Function(i) i).ToList()
    End Function

    ' Runs an action that shows a message box, closes the box and returns its text.
    Function Mensagem(acao As Action) As String
        Dim texto As String = Nothing
        Dim relogio As New Timer With {.Interval = 200}
        AddHandler relogio.Tick, Sub()
                                     Dim caixa = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                                     If caixa Is Nothing Then Return
                                     relogio.Stop()
                                     texto = CStr(caixa.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(caixa))
                                     caixa.Close()
                                 End Sub
        relogio.Start()
        acao()
        relogio.Stop()
        Return texto
    End Function
End Module
