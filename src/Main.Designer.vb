<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.coptions = New System.Windows.Forms.Button
        Me.cmeta = New System.Windows.Forms.Button
        Me.cupdates = New System.Windows.Forms.Button
        Me.cinfo = New System.Windows.Forms.Button
        Me.creport = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'coptions
        '
        Me.coptions.Location = New System.Drawing.Point(12, 12)
        Me.coptions.Name = "coptions"
        Me.coptions.Size = New System.Drawing.Size(200, 46)
        Me.coptions.TabIndex = 0
        Me.coptions.Text = "OPTIONS"
        Me.coptions.UseVisualStyleBackColor = True
        '
        'cmeta
        '
        Me.cmeta.Location = New System.Drawing.Point(12, 64)
        Me.cmeta.Name = "cmeta"
        Me.cmeta.Size = New System.Drawing.Size(200, 46)
        Me.cmeta.TabIndex = 1
        Me.cmeta.Text = "META TAGS"
        Me.cmeta.UseVisualStyleBackColor = True
        '
        'cupdates
        '
        Me.cupdates.Location = New System.Drawing.Point(12, 116)
        Me.cupdates.Name = "cupdates"
        Me.cupdates.Size = New System.Drawing.Size(200, 46)
        Me.cupdates.TabIndex = 2
        Me.cupdates.Text = "UPDATES"
        Me.cupdates.UseVisualStyleBackColor = True
        '
        'cinfo
        '
        Me.cinfo.Location = New System.Drawing.Point(12, 168)
        Me.cinfo.Name = "cinfo"
        Me.cinfo.Size = New System.Drawing.Size(200, 46)
        Me.cinfo.TabIndex = 3
        Me.cinfo.Text = "INFO"
        Me.cinfo.UseVisualStyleBackColor = True
        '
        'creport
        '
        Me.creport.Location = New System.Drawing.Point(12, 220)
        Me.creport.Name = "creport"
        Me.creport.Size = New System.Drawing.Size(200, 46)
        Me.creport.TabIndex = 4
        Me.creport.Text = "LOG"
        Me.creport.UseVisualStyleBackColor = True
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(224, 270)
        Me.Controls.Add(Me.creport)
        Me.Controls.Add(Me.cinfo)
        Me.Controls.Add(Me.cupdates)
        Me.Controls.Add(Me.cmeta)
        Me.Controls.Add(Me.coptions)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Iconvert4you"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents coptions As System.Windows.Forms.Button
    Friend WithEvents cmeta As System.Windows.Forms.Button
    Friend WithEvents cupdates As System.Windows.Forms.Button
    Friend WithEvents cinfo As System.Windows.Forms.Button
    Friend WithEvents creport As System.Windows.Forms.Button
End Class
