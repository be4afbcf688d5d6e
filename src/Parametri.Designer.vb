<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Parametri
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.StatoDgv = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.StatoRegistro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatoNome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatoValore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ParametriDgv = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.ParametriRegistro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ParametriNome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ParametriValore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FabbricaDgv = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.FabbricaRegistro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FabbricaNome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FabbricaValore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.StatoDgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ParametriDgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FabbricaDgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatoDgv
        '
        Me.StatoDgv.AllowUserToAddRows = False
        Me.StatoDgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.StatoDgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.StatoRegistro, Me.StatoNome, Me.StatoValore})
        Me.StatoDgv.Location = New System.Drawing.Point(12, 30)
        Me.StatoDgv.Name = "StatoDgv"
        Me.StatoDgv.RowHeadersVisible = False
        Me.StatoDgv.Size = New System.Drawing.Size(330, 500)
        Me.StatoRegistro.HeaderText = "Registro"
        Me.StatoRegistro.Name = "StatoRegistro"
        Me.StatoNome.HeaderText = "Nome"
        Me.StatoNome.Name = "StatoNome"
        Me.StatoValore.HeaderText = "Valore"
        Me.StatoValore.Name = "StatoValore"
        '
        'ParametriDgv
        '
        Me.ParametriDgv.AllowUserToAddRows = False
        Me.ParametriDgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.ParametriDgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ParametriRegistro, Me.ParametriNome, Me.ParametriValore})
        Me.ParametriDgv.Location = New System.Drawing.Point(350, 30)
        Me.ParametriDgv.Name = "ParametriDgv"
        Me.ParametriDgv.RowHeadersVisible = False
        Me.ParametriDgv.Size = New System.Drawing.Size(330, 500)
        Me.ParametriRegistro.HeaderText = "Registro"
        Me.ParametriRegistro.Name = "ParametriRegistro"
        Me.ParametriNome.HeaderText = "Nome"
        Me.ParametriNome.Name = "ParametriNome"
        Me.ParametriValore.HeaderText = "Valore"
        Me.ParametriValore.Name = "ParametriValore"
        '
        'FabbricaDgv
        '
        Me.FabbricaDgv.AllowUserToAddRows = False
        Me.FabbricaDgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.FabbricaDgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FabbricaRegistro, Me.FabbricaNome, Me.FabbricaValore})
        Me.FabbricaDgv.Location = New System.Drawing.Point(688, 30)
        Me.FabbricaDgv.Name = "FabbricaDgv"
        Me.FabbricaDgv.RowHeadersVisible = False
        Me.FabbricaDgv.Size = New System.Drawing.Size(330, 240)
        Me.FabbricaRegistro.HeaderText = "Registro"
        Me.FabbricaRegistro.Name = "FabbricaRegistro"
        Me.FabbricaNome.HeaderText = "Nome"
        Me.FabbricaNome.Name = "FabbricaNome"
        Me.FabbricaValore.HeaderText = "Valore"
        Me.FabbricaValore.Name = "FabbricaValore"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Stato"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(350, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Parametri"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(688, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Fabbrica"
        '
        'Parametri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1030, 540)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.StatoDgv)
        Me.Controls.Add(Me.ParametriDgv)
        Me.Controls.Add(Me.FabbricaDgv)
        Me.Name = "Parametri"
        Me.Text = "Parametri - CyveVex"
        CType(Me.StatoDgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ParametriDgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FabbricaDgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents StatoDgv As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents StatoRegistro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatoNome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatoValore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ParametriDgv As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents ParametriRegistro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ParametriNome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ParametriValore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FabbricaDgv As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents FabbricaRegistro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FabbricaNome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FabbricaValore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
