<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Trend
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
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.ColTrend = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColData = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColAnno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColOra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDurata = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMedia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColAllarme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridViewX1
        '
        Me.DataGridViewX1.AllowUserToAddRows = False
        Me.DataGridViewX1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColTrend, Me.ColData, Me.ColAnno, Me.ColOra, Me.ColDurata, Me.ColMax, Me.ColMin, Me.ColMedia, Me.ColAllarme})
        Me.DataGridViewX1.Location = New System.Drawing.Point(12, 56)
        Me.DataGridViewX1.Name = "DataGridViewX1"
        Me.DataGridViewX1.RowHeadersVisible = False
        Me.DataGridViewX1.Size = New System.Drawing.Size(876, 392)
        Me.ColTrend.HeaderText = "Trend"
        Me.ColTrend.Name = "ColTrend"
        Me.ColData.HeaderText = "Data"
        Me.ColData.Name = "ColData"
        Me.ColAnno.HeaderText = "Anno"
        Me.ColAnno.Name = "ColAnno"
        Me.ColOra.HeaderText = "Ora"
        Me.ColOra.Name = "ColOra"
        Me.ColDurata.HeaderText = "Durata [min]"
        Me.ColDurata.Name = "ColDurata"
        Me.ColMax.HeaderText = "T max [°C]"
        Me.ColMax.Name = "ColMax"
        Me.ColMin.HeaderText = "T min [°C]"
        Me.ColMin.Name = "ColMin"
        Me.ColMedia.HeaderText = "T media [°C]"
        Me.ColMedia.Name = "ColMedia"
        Me.ColAllarme.HeaderText = "Allarme"
        Me.ColAllarme.Name = "ColAllarme"
        '
        'ButtonX1
        '
        Me.ButtonX1.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.ButtonX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.ButtonX1.Location = New System.Drawing.Point(12, 8)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(127, 40)
        Me.ButtonX1.Text = "Leggi"
        Me.ButtonX1.TextColor = System.Drawing.Color.White
        '
        'ButtonX2
        '
        Me.ButtonX2.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.ButtonX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.ButtonX2.Location = New System.Drawing.Point(145, 8)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(127, 40)
        Me.ButtonX2.Text = "Grafici"
        Me.ButtonX2.TextColor = System.Drawing.Color.White
        '
        'ButtonX3
        '
        Me.ButtonX3.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.ButtonX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.ButtonX3.Location = New System.Drawing.Point(278, 8)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(127, 40)
        Me.ButtonX3.Text = "Indietro"
        Me.ButtonX3.TextColor = System.Drawing.Color.White
        '
        'Trend
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(900, 460)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.ButtonX3)
        Me.Controls.Add(Me.DataGridViewX1)
        Me.Name = "Trend"
        Me.Text = "Trend - CyveVex"
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents ColTrend As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColData As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColAnno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColOra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDurata As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMedia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColAllarme As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
End Class
