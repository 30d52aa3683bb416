<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashScreen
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
        Me.lblCaricamento = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'picLogo
        '
        Me.picLogo.Location = New System.Drawing.Point(12, 12)
        Me.picLogo.Size = New System.Drawing.Size(376, 110)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLogo.Name = "picLogo"
        Me.picLogo.TabIndex = 0
        '
        'lblNome
        '
        Me.lblNome.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNome.Location = New System.Drawing.Point(12, 130)
        Me.lblNome.Size = New System.Drawing.Size(376, 23)
        Me.lblNome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNome.Name = "lblNome"
        Me.lblNome.TabIndex = 1
        '
        'lblCaricamento
        '
        Me.lblCaricamento.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblCaricamento.Location = New System.Drawing.Point(12, 160)
        Me.lblCaricamento.Size = New System.Drawing.Size(376, 20)
        Me.lblCaricamento.Text = "Caricamento in corso..."
        Me.lblCaricamento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCaricamento.Name = "lblCaricamento"
        Me.lblCaricamento.TabIndex = 2
        '
        'SplashScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 190)
        Me.Controls.Add(Me.lblCaricamento)
        Me.Controls.Add(Me.lblNome)
        Me.Controls.Add(Me.picLogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SplashScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "iPlanning"
        Me.ControlBox = False
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents picLogo As PictureBox
    Friend WithEvents lblNome As Label
    Friend WithEvents lblCaricamento As Label
End Class
