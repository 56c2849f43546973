<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Report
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Report))
        Me.tlog = New System.Windows.Forms.TextBox
        Me.web = New System.Windows.Forms.WebBrowser
        Me.SuspendLayout()
        '
        'tlog
        '
        Me.tlog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlog.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tlog.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlog.ForeColor = System.Drawing.SystemColors.WindowText
        Me.tlog.Location = New System.Drawing.Point(12, 12)
        Me.tlog.Multiline = True
        Me.tlog.Name = "tlog"
        Me.tlog.ReadOnly = True
        Me.tlog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tlog.Size = New System.Drawing.Size(525, 252)
        Me.tlog.TabIndex = 0
        '
        'web
        '
        Me.web.Location = New System.Drawing.Point(-5, 270)
        Me.web.MinimumSize = New System.Drawing.Size(20, 20)
        Me.web.Name = "web"
        Me.web.ScrollBarsEnabled = False
        Me.web.Size = New System.Drawing.Size(559, 78)
        Me.web.TabIndex = 1
        '
        'Report
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(549, 344)
        Me.Controls.Add(Me.web)
        Me.Controls.Add(Me.tlog)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Report"
        Me.ShowIcon = False
        Me.Text = "Application Log"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlog As System.Windows.Forms.TextBox
    Friend WithEvents web As System.Windows.Forms.WebBrowser
End Class
