<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Updates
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Updates))
        Me.lout = New System.Windows.Forms.Label()
        Me.pcheck = New System.Windows.Forms.ProgressBar()
        Me.cmain = New System.Windows.Forms.Button()
        Me.cstart = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lout2 = New System.Windows.Forms.Label()
        Me.lspeed = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lout
        '
        Me.lout.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lout.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lout.Location = New System.Drawing.Point(12, 28)
        Me.lout.Name = "lout"
        Me.lout.Size = New System.Drawing.Size(438, 53)
        Me.lout.TabIndex = 0
        Me.lout.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pcheck
        '
        Me.pcheck.Location = New System.Drawing.Point(12, 95)
        Me.pcheck.Name = "pcheck"
        Me.pcheck.Size = New System.Drawing.Size(438, 33)
        Me.pcheck.TabIndex = 1
        '
        'cmain
        '
        Me.cmain.Location = New System.Drawing.Point(116, 222)
        Me.cmain.Name = "cmain"
        Me.cmain.Size = New System.Drawing.Size(76, 46)
        Me.cmain.TabIndex = 2
        Me.cmain.Text = "EXIT"
        Me.cmain.UseVisualStyleBackColor = True
        '
        'cstart
        '
        Me.cstart.Enabled = False
        Me.cstart.Location = New System.Drawing.Point(12, 222)
        Me.cstart.Name = "cstart"
        Me.cstart.Size = New System.Drawing.Size(76, 46)
        Me.cstart.TabIndex = 3
        Me.cstart.Text = "START"
        Me.cstart.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'lout2
        '
        Me.lout2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lout2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lout2.Location = New System.Drawing.Point(12, 153)
        Me.lout2.Name = "lout2"
        Me.lout2.Size = New System.Drawing.Size(438, 53)
        Me.lout2.TabIndex = 4
        Me.lout2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lspeed
        '
        Me.lspeed.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lspeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lspeed.Location = New System.Drawing.Point(216, 217)
        Me.lspeed.Name = "lspeed"
        Me.lspeed.Size = New System.Drawing.Size(234, 53)
        Me.lspeed.TabIndex = 5
        Me.lspeed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Updates
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(462, 280)
        Me.Controls.Add(Me.lspeed)
        Me.Controls.Add(Me.lout2)
        Me.Controls.Add(Me.cstart)
        Me.Controls.Add(Me.cmain)
        Me.Controls.Add(Me.pcheck)
        Me.Controls.Add(Me.lout)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Updates"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lout As System.Windows.Forms.Label
    Friend WithEvents pcheck As System.Windows.Forms.ProgressBar
    Friend WithEvents cmain As System.Windows.Forms.Button
    Friend WithEvents cstart As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lout2 As System.Windows.Forms.Label
    Friend WithEvents lspeed As System.Windows.Forms.Label
End Class
