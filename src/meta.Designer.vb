<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Meta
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Meta))
        Me.cactivatemeta = New System.Windows.Forms.CheckBox
        Me.ttitolo = New System.Windows.Forms.TextBox
        Me.tdesc = New System.Windows.Forms.TextBox
        Me.tautore = New System.Windows.Forms.TextBox
        Me.ltitolo = New System.Windows.Forms.Label
        Me.ldesc = New System.Windows.Forms.Label
        Me.lautore = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cactivatemeta
        '
        Me.cactivatemeta.AutoSize = True
        Me.cactivatemeta.Location = New System.Drawing.Point(116, 224)
        Me.cactivatemeta.Name = "cactivatemeta"
        Me.cactivatemeta.Size = New System.Drawing.Size(15, 14)
        Me.cactivatemeta.TabIndex = 0
        Me.cactivatemeta.UseVisualStyleBackColor = True
        '
        'ttitolo
        '
        Me.ttitolo.Enabled = False
        Me.ttitolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ttitolo.Location = New System.Drawing.Point(152, 24)
        Me.ttitolo.Name = "ttitolo"
        Me.ttitolo.Size = New System.Drawing.Size(141, 24)
        Me.ttitolo.TabIndex = 1
        Me.ttitolo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tdesc
        '
        Me.tdesc.Enabled = False
        Me.tdesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tdesc.Location = New System.Drawing.Point(152, 86)
        Me.tdesc.Name = "tdesc"
        Me.tdesc.Size = New System.Drawing.Size(141, 24)
        Me.tdesc.TabIndex = 2
        Me.tdesc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tautore
        '
        Me.tautore.Enabled = False
        Me.tautore.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tautore.Location = New System.Drawing.Point(152, 163)
        Me.tautore.Name = "tautore"
        Me.tautore.Size = New System.Drawing.Size(141, 24)
        Me.tautore.TabIndex = 3
        Me.tautore.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ltitolo
        '
        Me.ltitolo.AutoSize = True
        Me.ltitolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ltitolo.Location = New System.Drawing.Point(42, 27)
        Me.ltitolo.Name = "ltitolo"
        Me.ltitolo.Size = New System.Drawing.Size(51, 18)
        Me.ltitolo.TabIndex = 4
        Me.ltitolo.Text = "Label1"
        '
        'ldesc
        '
        Me.ldesc.AutoSize = True
        Me.ldesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ldesc.Location = New System.Drawing.Point(42, 89)
        Me.ldesc.Name = "ldesc"
        Me.ldesc.Size = New System.Drawing.Size(51, 18)
        Me.ldesc.TabIndex = 5
        Me.ldesc.Text = "Label1"
        '
        'lautore
        '
        Me.lautore.AutoSize = True
        Me.lautore.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lautore.Location = New System.Drawing.Point(42, 166)
        Me.lautore.Name = "lautore"
        Me.lautore.Size = New System.Drawing.Size(51, 18)
        Me.lautore.TabIndex = 6
        Me.lautore.Text = "Label1"
        '
        'Meta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 263)
        Me.Controls.Add(Me.lautore)
        Me.Controls.Add(Me.ldesc)
        Me.Controls.Add(Me.ltitolo)
        Me.Controls.Add(Me.tautore)
        Me.Controls.Add(Me.tdesc)
        Me.Controls.Add(Me.ttitolo)
        Me.Controls.Add(Me.cactivatemeta)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Meta"
        Me.ShowInTaskbar = False
        Me.Text = "Meta Tags"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cactivatemeta As System.Windows.Forms.CheckBox
    Friend WithEvents ttitolo As System.Windows.Forms.TextBox
    Friend WithEvents tdesc As System.Windows.Forms.TextBox
    Friend WithEvents tautore As System.Windows.Forms.TextBox
    Friend WithEvents ltitolo As System.Windows.Forms.Label
    Friend WithEvents ldesc As System.Windows.Forms.Label
    Friend WithEvents lautore As System.Windows.Forms.Label
End Class
