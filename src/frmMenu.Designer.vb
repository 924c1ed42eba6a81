<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenu
    Inherits System.Windows.Forms.Form

    'Form reemite a substituição para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mnu = New System.Windows.Forms.MenuStrip
        Me.mnuEntityFramework = New System.Windows.Forms.ToolStripMenuItem
        Me.ManutençãoEmUmaÚnicaTabelaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExibindoDadosRelacionadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ManutençãoUmaTabelaCRUDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TratandoRelacionamentoUmParaUmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TratandoRelacionamentoUmParaMuitosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TratandoRelacionamentoMuitosParaMuitosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSair = New System.Windows.Forms.ToolStripMenuItem
        Me.ExibirMestreDetalhesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnu
        '
        Me.mnu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEntityFramework, Me.mnuSair})
        Me.mnu.Location = New System.Drawing.Point(0, 0)
        Me.mnu.Name = "mnu"
        Me.mnu.Size = New System.Drawing.Size(634, 24)
        Me.mnu.TabIndex = 1
        Me.mnu.Text = "MenuStrip1"
        '
        'mnuEntityFramework
        '
        Me.mnuEntityFramework.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ManutençãoEmUmaÚnicaTabelaToolStripMenuItem, Me.ExibindoDadosRelacionadosToolStripMenuItem, Me.ExibirMestreDetalhesToolStripMenuItem, Me.ManutençãoUmaTabelaCRUDToolStripMenuItem, Me.TratandoRelacionamentoUmParaUmToolStripMenuItem, Me.TratandoRelacionamentoUmParaMuitosToolStripMenuItem, Me.TratandoRelacionamentoMuitosParaMuitosToolStripMenuItem})
        Me.mnuEntityFramework.Name = "mnuEntityFramework"
        Me.mnuEntityFramework.Size = New System.Drawing.Size(103, 20)
        Me.mnuEntityFramework.Text = "Entity Framework"
        '
        'ManutençãoEmUmaÚnicaTabelaToolStripMenuItem
        '
        Me.ManutençãoEmUmaÚnicaTabelaToolStripMenuItem.Name = "ManutençãoEmUmaÚnicaTabelaToolStripMenuItem"
        Me.ManutençãoEmUmaÚnicaTabelaToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.ManutençãoEmUmaÚnicaTabelaToolStripMenuItem.Text = "Manutenção em uma única tabela"
        '
        'ExibindoDadosRelacionadosToolStripMenuItem
        '
        Me.ExibindoDadosRelacionadosToolStripMenuItem.Name = "ExibindoDadosRelacionadosToolStripMenuItem"
        Me.ExibindoDadosRelacionadosToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.ExibindoDadosRelacionadosToolStripMenuItem.Text = "Exibindo dados relacionados"
        '
        'ManutençãoUmaTabelaCRUDToolStripMenuItem
        '
        Me.ManutençãoUmaTabelaCRUDToolStripMenuItem.Name = "ManutençãoUmaTabelaCRUDToolStripMenuItem"
        Me.ManutençãoUmaTabelaCRUDToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.ManutençãoUmaTabelaCRUDToolStripMenuItem.Text = "Manutenção uma tabela - CRUD"
        '
        'TratandoRelacionamentoUmParaUmToolStripMenuItem
        '
        Me.TratandoRelacionamentoUmParaUmToolStripMenuItem.Name = "TratandoRelacionamentoUmParaUmToolStripMenuItem"
        Me.TratandoRelacionamentoUmParaUmToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.TratandoRelacionamentoUmParaUmToolStripMenuItem.Text = "Tratando relacionamento um para um"
        '
        'TratandoRelacionamentoUmParaMuitosToolStripMenuItem
        '
        Me.TratandoRelacionamentoUmParaMuitosToolStripMenuItem.Name = "TratandoRelacionamentoUmParaMuitosToolStripMenuItem"
        Me.TratandoRelacionamentoUmParaMuitosToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.TratandoRelacionamentoUmParaMuitosToolStripMenuItem.Text = "Tratando relacionamento um para muitos"
        '
        'TratandoRelacionamentoMuitosParaMuitosToolStripMenuItem
        '
        Me.TratandoRelacionamentoMuitosParaMuitosToolStripMenuItem.Name = "TratandoRelacionamentoMuitosParaMuitosToolStripMenuItem"
        Me.TratandoRelacionamentoMuitosParaMuitosToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.TratandoRelacionamentoMuitosParaMuitosToolStripMenuItem.Text = "Tratando relacionamento muitos para muitos"
        '
        'mnuSair
        '
        Me.mnuSair.Name = "mnuSair"
        Me.mnuSair.Size = New System.Drawing.Size(37, 20)
        Me.mnuSair.Text = "Sair"
        '
        'ExibirMestreDetalhesToolStripMenuItem
        '
        Me.ExibirMestreDetalhesToolStripMenuItem.Name = "ExibirMestreDetalhesToolStripMenuItem"
        Me.ExibirMestreDetalhesToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.ExibirMestreDetalhesToolStripMenuItem.Text = "Exibir Mestre Detalhes"
        '
        'frmMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(634, 503)
        Me.Controls.Add(Me.mnu)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.mnu
        Me.Name = "frmMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmMenu"
        Me.mnu.ResumeLayout(False)
        Me.mnu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnu As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuEntityFramework As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManutençãoEmUmaÚnicaTabelaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExibindoDadosRelacionadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TratandoRelacionamentoUmParaUmToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TratandoRelacionamentoUmParaMuitosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TratandoRelacionamentoMuitosParaMuitosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSair As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManutençãoUmaTabelaCRUDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExibirMestreDetalhesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
