' The jobs through PrintLabel's forms as the program joins them, on the stand-ins in stubs/ and the
' first CUPS printer. One class, so that the tests, which share My.Settings and CUPS, run in turn.
Public Class FormsTests

    ''' <summary>
    ''' This is the shared default settings instance that the program's forms also read, so values
    ''' set here reach the forms under test.
    ''' </summary>
    Private ReadOnly Definicoes As PrintLabel.My.MySettings = PrintLabel.My.MySettings.Default

    ''' <summary>
    ''' Opens FormPrint on a copy of Outros.dbf, named HEP.dbf, in a new folder.
    ''' </summary>
    Private Function AbrirFormPrint(ByRef pasta As String) As PrintLabel.FormPrint
        ' A random folder name gives each test its own HEP.dbf, so a test that deletes or alters
        ' the file does not affect another.
        pasta = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        File.Copy("Outros.dbf", Path.Combine(pasta, "HEP.dbf"))
        Definicoes("FileLocation") = pasta
        Dim form As New PrintLabel.FormPrint
        form.Show()
        Return form
    End Function

    Private Shared Function Grelha(form As PrintLabel.FormPrint) As DataGridView
        ' The MainView setter adds the view's control to the GridControl, so for a GridView the
        ' first child is its DataGridView.
        Return form.GridControl1.Controls(0)
    End Function

    ''' <summary>
    ''' The rows the grid shows below its filter row, with the text of their visible cells.
    ''' </summary>
    Private Shared Function Linhas(form As PrintLabel.FormPrint) As String()
        ' Skip(1) drops the filter row at grid index 0, and ColumnIndex > 0 drops the check-box
        ' column, so only data cells are joined.
        Return Grelha(form).Rows.Cast(Of DataGridViewRow).Skip(1).Select(Function(linha) String.Join(",", linha.Cells.Cast(Of DataGridViewCell).Where(Function(celula) celula.ColumnIndex > 0 AndAlso celula.OwningColumn.Visible).Select(Function(celula) celula.Value))).ToArray()
    End Function

    <Fact>
    Public Sub FormPrintAbreEFechaComBtnExit()
        ' Passing Nothing for the ByRef argument throws away the folder path, because this test
        ' never touches the file.
        Dim form = AbrirFormPrint(Nothing)
        Assert.Equal("Soldalix - Impressão de etiquetas", form.Text)
        form.Btn_Exit.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub GrelhaMostraOsRegistosDoHEPdbfEMantemNosSemOFicheiro()
        Dim pasta As String = Nothing
        Dim form = AbrirFormPrint(pasta)
        Dim esperadas = {"Eva Lopes,101,202", "Filipe Reis,303,404"}
        Assert.Equal(esperadas, Linhas(form))
        File.Delete(Path.Combine(pasta, "HEP.dbf"))
        form.Btn_Refresh.PerformClick()
        Assert.Equal(esperadas, Linhas(form))
        form.Close()
    End Sub

    <Fact>
    Public Sub ClicarNumaImpressoraGuardaAComoPredefinida()
        Dim impressora = PrinterSettings.InstalledPrinters(0)
        ' The setting is cleared first, so a passing assert shows that the click stored the
        ' printer name.
        Definicoes.DefaultPrinter = ""
        Dim form As New PrintLabel.FormSelecionarImpressora
        form.Show()
        form.gcImpressoras.Controls(0).Controls.Cast(Of Button).Single(Function(mosaico) mosaico.Text = impressora).PerformClick()
        ' Reload replaces the values in memory with the saved ones, so the assert passes only if
        ' the form saved the setting.
        Definicoes.Reload()
        Assert.Equal(impressora, Definicoes.DefaultPrinter)
        form.btnSair.PerformClick()
    End Sub

    <Fact>
    Public Sub BtnPrintAllImprimeAsLinhasMarcadasPelaOrdem()
        Definicoes.DefaultPrinter = PrinterSettings.InstalledPrinters(0)
        ' The folder is created if it is missing, and the files already in it are noted so that
        ' only PDFs from this print count.
        Dim pdf = Directory.CreateDirectory(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")).FullName
        Dim antes = Directory.GetFiles(pdf)
        Dim form = AbrirFormPrint(Nothing)
        ' Setting a check cell raises CellValueChanged, which records the handle; grid row 2 is
        ' handle 1 and row 1 is handle 0, so the selected handles come out as {1, 0}.
        Grelha(form)(0, 2).Value = True
        Grelha(form)(0, 1).Value = True
        form.Btn_PrintAll.PerformClick()
        Dim textos As String() = {}
        Dim limite = Date.Now.AddSeconds(60)
        ' The loop polls for up to 60 seconds and stops once there are two new files and each text
        ' contains a "0", which every expected value (101, 202, 303, 404) has.
        While Date.Now < limite AndAlso Not (textos.Length = 2 AndAlso textos.All(Function(texto) texto.Contains("0")))
            Application.DoEvents()
            Threading.Thread.Sleep(100)
            textos = Directory.GetFiles(pdf).Except(antes).OrderBy(AddressOf File.GetLastWriteTimeUtc).Select(AddressOf TextoDoPdf).ToArray()
        End While
        ' Splitting on spaces, line feeds and form feeds and joining with single spaces evens out
        ' pdftotext's layout before the texts are compared.
        Assert.Equal({"Filipe Reis 303 404", "Eva Lopes 101 202"}, textos.Select(Function(texto) String.Join(" ", texto.Split({" "c, ControlChars.Lf, ControlChars.FormFeed}, StringSplitOptions.RemoveEmptyEntries))))
        form.Close()
    End Sub

    Private Shared Function TextoDoPdf(ficheiro As String) As String
        Using pdftotext = Process.Start(New ProcessStartInfo("pdftotext", $"""{ficheiro}"" -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return pdftotext.StandardOutput.ReadToEnd()
        End Using
    End Function
End Class
