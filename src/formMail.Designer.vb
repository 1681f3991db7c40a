<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMail
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMail))
        Me.TextBoxTo = New System.Windows.Forms.TextBox()
        Me.TextBoxObjet = New System.Windows.Forms.TextBox()
        Me.TextBoxMessage = New System.Windows.Forms.TextBox()
        Me.ButtonEnvoi = New System.Windows.Forms.Button()
        Me.LabelTo = New System.Windows.Forms.Label()
        Me.LabelObjet = New System.Windows.Forms.Label()
        Me.LabelMessage = New System.Windows.Forms.Label()
        Me.LabelFrom = New System.Windows.Forms.Label()
        Me.TextBoxFrom = New System.Windows.Forms.TextBox()
        Me.LabelSMTP = New System.Windows.Forms.Label()
        Me.TextBoxSMTP = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'TextBoxTo
        '
        resources.ApplyResources(Me.TextBoxTo, "TextBoxTo")
        Me.TextBoxTo.Name = "TextBoxTo"
        '
        'TextBoxObjet
        '
        resources.ApplyResources(Me.TextBoxObjet, "TextBoxObjet")
        Me.TextBoxObjet.Name = "TextBoxObjet"
        '
        'TextBoxMessage
        '
        resources.ApplyResources(Me.TextBoxMessage, "TextBoxMessage")
        Me.TextBoxMessage.Name = "TextBoxMessage"
        '
        'ButtonEnvoi
        '
        resources.ApplyResources(Me.ButtonEnvoi, "ButtonEnvoi")
        Me.ButtonEnvoi.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonEnvoi.Name = "ButtonEnvoi"
        Me.ButtonEnvoi.UseVisualStyleBackColor = False
        '
        'LabelTo
        '
        resources.ApplyResources(Me.LabelTo, "LabelTo")
        Me.LabelTo.Name = "LabelTo"
        '
        'LabelObjet
        '
        resources.ApplyResources(Me.LabelObjet, "LabelObjet")
        Me.LabelObjet.Name = "LabelObjet"
        '
        'LabelMessage
        '
        resources.ApplyResources(Me.LabelMessage, "LabelMessage")
        Me.LabelMessage.Name = "LabelMessage"
        '
        'LabelFrom
        '
        resources.ApplyResources(Me.LabelFrom, "LabelFrom")
        Me.LabelFrom.Name = "LabelFrom"
        '
        'TextBoxFrom
        '
        resources.ApplyResources(Me.TextBoxFrom, "TextBoxFrom")
        Me.TextBoxFrom.Name = "TextBoxFrom"
        '
        'LabelSMTP
        '
        resources.ApplyResources(Me.LabelSMTP, "LabelSMTP")
        Me.LabelSMTP.Name = "LabelSMTP"
        '
        'TextBoxSMTP
        '
        resources.ApplyResources(Me.TextBoxSMTP, "TextBoxSMTP")
        Me.TextBoxSMTP.Name = "TextBoxSMTP"
        '
        'FormMail
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LabelSMTP)
        Me.Controls.Add(Me.TextBoxSMTP)
        Me.Controls.Add(Me.LabelFrom)
        Me.Controls.Add(Me.TextBoxFrom)
        Me.Controls.Add(Me.LabelMessage)
        Me.Controls.Add(Me.LabelObjet)
        Me.Controls.Add(Me.LabelTo)
        Me.Controls.Add(Me.ButtonEnvoi)
        Me.Controls.Add(Me.TextBoxMessage)
        Me.Controls.Add(Me.TextBoxObjet)
        Me.Controls.Add(Me.TextBoxTo)
        Me.KeyPreview = True
        Me.Name = "FormMail"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxTo As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxObjet As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMessage As System.Windows.Forms.TextBox
    Friend WithEvents ButtonEnvoi As System.Windows.Forms.Button
    Friend WithEvents LabelTo As System.Windows.Forms.Label
    Friend WithEvents LabelObjet As System.Windows.Forms.Label
    Friend WithEvents LabelMessage As System.Windows.Forms.Label
    Friend WithEvents LabelFrom As System.Windows.Forms.Label
    Friend WithEvents TextBoxFrom As System.Windows.Forms.TextBox
    Friend WithEvents LabelSMTP As System.Windows.Forms.Label
    Friend WithEvents TextBoxSMTP As System.Windows.Forms.TextBox
End Class
