Public Class Parametri

    ' Le tabelle hanno le righe, i registri e i nomi di quelle di Form1; Form1 vi copia i valori
    ' (colonna 2) a ogni lettura finché questa finestra è visibile.
    Private Sub Parametri_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Copia_Tabella(Form1.DataGridViewX2, StatoDgv)
        Copia_Tabella(Form1.DataGridViewX1, ParametriDgv)
        Copia_Tabella(Form1.DataGridViewX3, FabbricaDgv)
    End Sub

    Private Sub Copia_Tabella(origine As DataGridView, destinazione As DataGridView)
        destinazione.Rows.Clear()
        For Each riga As DataGridViewRow In origine.Rows
            destinazione.Rows.Add(riga.Cells(0).Value, riga.Cells(1).Value, riga.Cells(2).Value)
        Next
    End Sub
End Class
