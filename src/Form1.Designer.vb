<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Me.DataGridViewX2 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewX2Registro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewX2Nome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewX2Valore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewX1Registro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewX1Nome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewX1Valore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewX3 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewX3Registro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewX3Nome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewX3Valore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewX4 = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewX4Registro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewX4Nome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewX4Valore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtSendMsg = New System.Windows.Forms.TextBox()
        Me.txtReceiMsg = New System.Windows.Forms.TextBox()
        Me.txtResult = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.DataGridViewX2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewX3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewX4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridViewX2
        '
        Me.DataGridViewX2.AllowUserToAddRows = False
        Me.DataGridViewX2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridViewX2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewX2Registro, Me.DataGridViewX2Nome, Me.DataGridViewX2Valore})
        Me.DataGridViewX2.Location = New System.Drawing.Point(12, 140)
        Me.DataGridViewX2.Name = "DataGridViewX2"
        Me.DataGridViewX2.RowHeadersVisible = False
        Me.DataGridViewX2.Size = New System.Drawing.Size(330, 470)
        Me.DataGridViewX2Registro.HeaderText = "Registro"
        Me.DataGridViewX2Registro.Name = "DataGridViewX2Registro"
        Me.DataGridViewX2Nome.HeaderText = "Nome"
        Me.DataGridViewX2Nome.Name = "DataGridViewX2Nome"
        Me.DataGridViewX2Valore.HeaderText = "Valore"
        Me.DataGridViewX2Valore.Name = "DataGridViewX2Valore"
        '
        'DataGridViewX1
        '
        Me.DataGridViewX1.AllowUserToAddRows = False
        Me.DataGridViewX1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewX1Registro, Me.DataGridViewX1Nome, Me.DataGridViewX1Valore})
        Me.DataGridViewX1.Location = New System.Drawing.Point(350, 140)
        Me.DataGridViewX1.Name = "DataGridViewX1"
        Me.DataGridViewX1.RowHeadersVisible = False
        Me.DataGridViewX1.Size = New System.Drawing.Size(330, 470)
        Me.DataGridViewX1Registro.HeaderText = "Registro"
        Me.DataGridViewX1Registro.Name = "DataGridViewX1Registro"
        Me.DataGridViewX1Nome.HeaderText = "Nome"
        Me.DataGridViewX1Nome.Name = "DataGridViewX1Nome"
        Me.DataGridViewX1Valore.HeaderText = "Valore"
        Me.DataGridViewX1Valore.Name = "DataGridViewX1Valore"
        '
        'DataGridViewX3
        '
        Me.DataGridViewX3.AllowUserToAddRows = False
        Me.DataGridViewX3.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridViewX3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewX3Registro, Me.DataGridViewX3Nome, Me.DataGridViewX3Valore})
        Me.DataGridViewX3.Location = New System.Drawing.Point(688, 140)
        Me.DataGridViewX3.Name = "DataGridViewX3"
        Me.DataGridViewX3.RowHeadersVisible = False
        Me.DataGridViewX3.Size = New System.Drawing.Size(330, 230)
        Me.DataGridViewX3Registro.HeaderText = "Registro"
        Me.DataGridViewX3Registro.Name = "DataGridViewX3Registro"
        Me.DataGridViewX3Nome.HeaderText = "Nome"
        Me.DataGridViewX3Nome.Name = "DataGridViewX3Nome"
        Me.DataGridViewX3Valore.HeaderText = "Valore"
        Me.DataGridViewX3Valore.Name = "DataGridViewX3Valore"
        '
        'DataGridViewX4
        '
        Me.DataGridViewX4.AllowUserToAddRows = False
        Me.DataGridViewX4.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridViewX4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewX4Registro, Me.DataGridViewX4Nome, Me.DataGridViewX4Valore})
        Me.DataGridViewX4.Location = New System.Drawing.Point(688, 380)
        Me.DataGridViewX4.Name = "DataGridViewX4"
        Me.DataGridViewX4.RowHeadersVisible = False
        Me.DataGridViewX4.Size = New System.Drawing.Size(330, 150)
        Me.DataGridViewX4Registro.HeaderText = "Registro"
        Me.DataGridViewX4Registro.Name = "DataGridViewX4Registro"
        Me.DataGridViewX4Nome.HeaderText = "Nome"
        Me.DataGridViewX4Nome.Name = "DataGridViewX4Nome"
        Me.DataGridViewX4Valore.HeaderText = "Valore"
        Me.DataGridViewX4Valore.Name = "DataGridViewX4Valore"
        '
        'txtSendMsg
        '
        Me.txtSendMsg.Location = New System.Drawing.Point(12, 620)
        Me.txtSendMsg.Name = "txtSendMsg"
        Me.txtSendMsg.ReadOnly = True
        Me.txtSendMsg.Size = New System.Drawing.Size(1006, 20)
        '
        'txtReceiMsg
        '
        Me.txtReceiMsg.Location = New System.Drawing.Point(12, 650)
        Me.txtReceiMsg.Name = "txtReceiMsg"
        Me.txtReceiMsg.ReadOnly = True
        Me.txtReceiMsg.Size = New System.Drawing.Size(1006, 20)
        '
        'txtResult
        '
        Me.txtResult.Location = New System.Drawing.Point(12, 680)
        Me.txtResult.Name = "txtResult"
        Me.txtResult.ReadOnly = True
        Me.txtResult.Size = New System.Drawing.Size(1006, 20)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "-"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(250, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "-"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(400, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "-"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(550, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "-"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(650, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "-"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(12, 100)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "-"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(250, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "-"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(500, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "-"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(750, 100)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "-"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(950, 20)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "-"
        '
        'ButtonX1
        '
        Me.ButtonX1.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.ButtonX1.Location = New System.Drawing.Point(12, 8)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(127, 40)
        Me.ButtonX1.Text = "Impostazioni"
        Me.ButtonX1.TextColor = System.Drawing.Color.White
        '
        'ButtonX2
        '
        Me.ButtonX2.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.ButtonX2.Location = New System.Drawing.Point(145, 8)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(127, 40)
        Me.ButtonX2.Text = "Parametri"
        Me.ButtonX2.TextColor = System.Drawing.Color.White
        '
        'ButtonX3
        '
        Me.ButtonX3.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.ButtonX3.Location = New System.Drawing.Point(278, 8)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(127, 40)
        Me.ButtonX3.Text = "Trend"
        Me.ButtonX3.TextColor = System.Drawing.Color.White
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(12, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1030, 712)
        Me.Controls.Add(Me.ButtonX1)
        Me.Controls.Add(Me.ButtonX2)
        Me.Controls.Add(Me.ButtonX3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.DataGridViewX2)
        Me.Controls.Add(Me.DataGridViewX1)
        Me.Controls.Add(Me.DataGridViewX3)
        Me.Controls.Add(Me.DataGridViewX4)
        Me.Controls.Add(Me.txtSendMsg)
        Me.Controls.Add(Me.txtReceiMsg)
        Me.Controls.Add(Me.txtResult)
        Me.Name = "Form1"
        Me.Text = "CyveVex - Stato impianto"
        CType(Me.DataGridViewX2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewX3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewX4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents DataGridViewX2Registro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewX2Nome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewX2Valore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewX1Registro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewX1Nome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewX1Valore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewX3Registro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewX3Nome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewX3Valore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewX4Registro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewX4Nome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewX4Valore As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
