<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ColonneNom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColonneValeur = New System.Windows.Forms.DataGridViewTextBoxColumn()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MailToolStripMenuItem, Me.AideToolStripMenuItem})
        '
        'MailToolStripMenuItem
        '
        Me.MailToolStripMenuItem.Text = "Mail"
        '
        'AideToolStripMenuItem
        '
        Me.AideToolStripMenuItem.Text = "Aide"
        '
        'DataGridView1
        '
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColonneNom, Me.ColonneValeur})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'ColonneNom
        '
        Me.ColonneNom.HeaderText = "Nom"
        '
        'ColonneValeur
        '
        Me.ColonneValeur.HeaderText = "Valeur"
        '
        'FormMain
        '
        Me.ClientSize = New System.Drawing.Size(480, 300)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Text = "RENSAREN"

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ColonneNom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColonneValeur As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
