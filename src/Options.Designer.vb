<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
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
    'Non modificarla utilizzando l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Options))
        Me.cannulla = New System.Windows.Forms.Button
        Me.capplica = New System.Windows.Forms.Button
        Me.llingua = New System.Windows.Forms.Label
        Me.cselingua = New System.Windows.Forms.ComboBox
        Me.cautoaggiorna = New System.Windows.Forms.CheckBox
        Me.cautovisita = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'cannulla
        '
        Me.cannulla.Location = New System.Drawing.Point(12, 211)
        Me.cannulla.Name = "cannulla"
        Me.cannulla.Size = New System.Drawing.Size(101, 46)
        Me.cannulla.TabIndex = 13
        Me.cannulla.Text = "CANCEL"
        Me.cannulla.UseVisualStyleBackColor = True
        '
        'capplica
        '
        Me.capplica.Location = New System.Drawing.Point(283, 211)
        Me.capplica.Name = "capplica"
        Me.capplica.Size = New System.Drawing.Size(101, 46)
        Me.capplica.TabIndex = 12
        Me.capplica.Text = "APPLY"
        Me.capplica.UseVisualStyleBackColor = True
        '
        'llingua
        '
        Me.llingua.AutoSize = True
        Me.llingua.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llingua.Location = New System.Drawing.Point(12, 22)
        Me.llingua.Name = "llingua"
        Me.llingua.Size = New System.Drawing.Size(135, 20)
        Me.llingua.TabIndex = 11
        Me.llingua.Text = "Change language"
        '
        'cselingua
        '
        Me.cselingua.FormattingEnabled = True
        Me.cselingua.Items.AddRange(New Object() {"العربية ", "中文", "Deutsch", "English", "Español", "Français", "Italiano", "日本語", "Português", "Русский"})
        Me.cselingua.Location = New System.Drawing.Point(200, 21)
        Me.cselingua.Name = "cselingua"
        Me.cselingua.Size = New System.Drawing.Size(173, 21)
        Me.cselingua.TabIndex = 10
        '
        'cautoaggiorna
        '
        Me.cautoaggiorna.AutoSize = True
        Me.cautoaggiorna.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cautoaggiorna.Location = New System.Drawing.Point(16, 113)
        Me.cautoaggiorna.Name = "cautoaggiorna"
        Me.cautoaggiorna.Size = New System.Drawing.Size(230, 24)
        Me.cautoaggiorna.TabIndex = 8
        Me.cautoaggiorna.Text = "Auto-update to new versions"
        Me.cautoaggiorna.UseVisualStyleBackColor = True
        '
        'cautovisita
        '
        Me.cautovisita.AutoSize = True
        Me.cautovisita.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cautovisita.Location = New System.Drawing.Point(16, 66)
        Me.cautovisita.Name = "cautovisita"
        Me.cautovisita.Size = New System.Drawing.Size(241, 24)
        Me.cautovisita.TabIndex = 7
        Me.cautovisita.Text = "Always check for new versions"
        Me.cautovisita.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.CheckBox1.Enabled = False
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(16, 159)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(100, 24)
        Me.CheckBox1.TabIndex = 14
        Me.CheckBox1.Text = "Show Ads"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(396, 269)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.cannulla)
        Me.Controls.Add(Me.capplica)
        Me.Controls.Add(Me.llingua)
        Me.Controls.Add(Me.cselingua)
        Me.Controls.Add(Me.cautoaggiorna)
        Me.Controls.Add(Me.cautovisita)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Options"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cannulla As System.Windows.Forms.Button
    Friend WithEvents capplica As System.Windows.Forms.Button
    Friend WithEvents llingua As System.Windows.Forms.Label
    Friend WithEvents cselingua As System.Windows.Forms.ComboBox
    Friend WithEvents cautoaggiorna As System.Windows.Forms.CheckBox
    Friend WithEvents cautovisita As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
End Class
