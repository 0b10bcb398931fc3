Imports System.Drawing.Printing

Public Class FormReadytoPrint

    ''' <summary>
    ''' The form is the label: once shown, it prints each of its labels' text in that label's font and
    ''' at its place to the default printer, then closes.
    ''' </summary>
    Private Sub FormReadytoPrint_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Using documento As New PrintDocument
            documento.PrinterSettings.PrinterName = My.Settings.DefaultPrinter
            AddHandler documento.PrintPage, AddressOf ImprimirPagina
            documento.Print()
        End Using
        Me.Close()
    End Sub

    Private Sub ImprimirPagina(sender As Object, e As PrintPageEventArgs)
        For Each etiqueta As Label In {LabelNome, LabelHEPC, LabelHEP1}
            e.Graphics.DrawString(etiqueta.Text, etiqueta.Font, Brushes.Black, etiqueta.Location)
        Next
    End Sub
End Class
