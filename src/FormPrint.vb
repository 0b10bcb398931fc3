' Loads a dBase III table from the configured folder into the grid, leaving only the NOME, HEPC
' and HEP1 columns visible, and turns selected rows into label forms. Printing first requires a
' default printer setting; without one the printer selection dialog opens and nothing prints. Each
' selected row opens its own FormReadytoPrint, and the next opens only after a one-second wait.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base

Public Class FormPrint

    ''' <summary>
    ''' Built once when the form is created, so a later change to the location setting is not picked
    ''' up by this form.
    ''' </summary>
    Dim FileName As String = Path.Combine(My.Settings.FileLocation, "HEP.dbf")

    Private Sub DBF_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Carregar_Grelha()

    End Sub


    Private Sub Carregar_Grelha()

        ' When the file is missing, the grid silently keeps whatever it showed before.
        If System.IO.File.Exists(FileName) Then
            Dim sourceTable As New DataTable
            Dim cnBuilder As New OleDb.OleDbConnectionStringBuilder
            ' The dBase provider treats the folder as the database and each file as a table, which
            ' is why the query uses only the file name.
            cnBuilder.DataSource = Path.GetDirectoryName(FileName)
            cnBuilder.Provider = "Microsoft.Jet.OLEDB.4.0"
            cnBuilder.Add("Extended Properties", "dBase III")

            Using cn As New OleDb.OleDbConnection
                cn.ConnectionString = cnBuilder.ConnectionString
                Using dbCmd As New OleDb.OleDbCommand
                    dbCmd.Connection = cn

                    dbCmd.CommandText = "SELECT * FROM " & Path.GetFileName(FileName)
                    cn.Open()
                    sourceTable.Load(dbCmd.ExecuteReader())
                End Using
            End Using
            GridControl1.DataSource = sourceTable

            Dim ColunasVisiveis As String() = {"NOME", "HEPC", "HEP1"}
            For Each coluna As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
                ' Field names are matched case-sensitively.
                If Not ColunasVisiveis.Contains(coluna.FieldName) Then
                    coluna.Visible = False
                End If
            Next
        End If
    End Sub

    Private Sub Btn_Exit_Click(sender As Object, e As EventArgs) Handles Btn_Exit.Click
        Me.Close()
    End Sub

    Private Async Sub Btn_PrintAll_Click(sender As Object, e As EventArgs) Handles Btn_PrintAll.Click
        If String.IsNullOrWhiteSpace(My.Settings.DefaultPrinter) Then
            MsgBox("Selecione uma impressora.", vbInformation, "CYBEZO")
            MostrarConfiguracoes()
            Return
        End If
        ' Rows are printed in the order returned, and an empty selection prints nothing.
        Dim linhasSelecionadas As Integer() = GridView1.GetSelectedRows()
        For Each linha In linhasSelecionadas
            Dim nome As String = GridView1.GetRowCellValue(linha, "NOME")
            ' The values become Integer here, so fractions are rounded, e.g. 2.7 becomes 3.
            Dim hepc As Integer = GridView1.GetRowCellValue(linha, "HEPC")
            Dim hep1 As Integer = GridView1.GetRowCellValue(linha, "HEP1")
            Await ImprimirEtiqueta(nome, hepc, hep1)
        Next
    End Sub

    Private Async Function ImprimirEtiqueta(nome As String, hepc As Decimal, hep1 As Decimal) As Task

        Dim ReadytoPrint As New FormReadytoPrint

        ' The label form is shown modeless and is not disposed here.
        With ReadytoPrint
            .LabelNome.Text = nome
            .LabelHEPC.Text = hepc
            .LabelHEP1.Text = hep1
            .Show()
        End With

        'Aguardar segundo
        Await Task.Delay(1000)
    End Function

    Private Sub Btn_Refresh_Click(sender As Object, e As EventArgs) Handles Btn_Refresh.Click
        Carregar_Grelha()
    End Sub


    Private Sub btnConfiguracoes_Click(sender As Object, e As EventArgs) Handles btnConfiguracoes.Click
        MostrarConfiguracoes()
    End Sub


    Private Sub MostrarConfiguracoes()
        Dim SelecionarImpressora As New FormSelecionarImpressora
        With SelecionarImpressora
            .ShowDialog()
            .Dispose()
        End With
    End Sub
End Class
