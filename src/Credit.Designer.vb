<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Credit
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.lblNome = New System.Windows.Forms.Label()
        Me.lblLicenza = New System.Windows.Forms.Label()
        Me.lblSupporto = New System.Windows.Forms.Label()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'picLogo
        '
        Me.picLogo.Location = New System.Drawing.Point(12, 12)
        Me.picLogo.Size = New System.Drawing.Size(200, 60)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLogo.Name = "picLogo"
        Me.picLogo.TabIndex = 0
        '
        'lblNome
        '
        Me.lblNome.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNome.Location = New System.Drawing.Point(12, 85)
        Me.lblNome.Size = New System.Drawing.Size(360, 23)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.TabIndex = 1
        '
        'lblLicenza
        '
        Me.lblLicenza.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblLicenza.Location = New System.Drawing.Point(12, 115)
        Me.lblLicenza.Size = New System.Drawing.Size(360, 40)
        Me.lblLicenza.Name = "lblLicenza"
        Me.lblLicenza.TabIndex = 2
        '
        'lblSupporto
        '
        Me.lblSupporto.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSupporto.Location = New System.Drawing.Point(12, 160)
        Me.lblSupporto.Size = New System.Drawing.Size(360, 20)
        Me.lblSupporto.Name = "lblSupporto"
        Me.lblSupporto.TabIndex = 3
        '
        'btnOk
        '
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOk.Location = New System.Drawing.Point(297, 190)
        Me.btnOk.Size = New System.Drawing.Size(75, 28)
        Me.btnOk.Text = "&OK"
        Me.btnOk.Name = "btnOk"
        Me.btnOk.TabIndex = 4
        '
        'Credit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 230)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.lblSupporto)
        Me.Controls.Add(Me.lblLicenza)
        Me.Controls.Add(Me.lblNome)
        Me.Controls.Add(Me.picLogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Credit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Su iPlanning"
        Me.AcceptButton = Me.btnOk
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents picLogo As PictureBox
    Friend WithEvents lblNome As Label
    Friend WithEvents lblLicenza As Label
    Friend WithEvents lblSupporto As Label
    Friend WithEvents btnOk As Button
End Class
