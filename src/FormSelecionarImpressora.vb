' Shows the installed printers as tiles when the form loads; clicking a tile stores that printer's
' name as the DefaultPrinter user setting and saves it right away.
Imports System.Drawing.Printing

Public Class FormSelecionarImpressora

    Private Sub CarregarImpressoras()

        'carrega impressoras

        Me.gcImpressoras.DataSource = PrinterSettings.InstalledPrinters

        'indica qual a coluna a apresentar
        Me.gc_tvImpressoras.TileTemplate.Item(0).Column = Me.gc_tvImpressoras.Columns("Column")

    End Sub

    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

    Private Sub FormSelecionarImpressora_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CarregarImpressoras()
    End Sub

    Private Sub gc_tvImpressoras_ItemClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles gc_tvImpressoras.ItemClick
        ' Each bound row is one printer-name string, read back through the "Column" column; the
        ' form stays open after saving.
        My.Settings.DefaultPrinter = CStr(Me.gc_tvImpressoras.GetRowCellValue(e.Item.RowHandle, "Column"))
        My.Settings.Save()
    End Sub
End Class
