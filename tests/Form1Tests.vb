''' <summary>
''' These tests drive compactaArquivos.Form1 directly. Each fact writes input files into a temporary
''' folder, fills a source and a destination text box, and clicks a button through Clica. It then
''' checks the file that was written and the text of lblmsg. Conteudo always yields the same bytes,
''' so expected data is rebuilt rather than stored. xUnit makes a new instance per fact, so each
''' fact gets its own folder, and Dispose deletes that folder with all its contents.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' A random folder name keeps runs apart, and FullName is the base for every path the tests
    ''' build.
    ''' </summary>
    Private ReadOnly pasta As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    ' More than the 4096-byte buffer, so the read loop turns several times.
    Private Function Conteudo() As Byte()
        ' An upper bound of 10000 gives 10001 bytes: two full 4096-byte reads plus 1809.
        Dim dados(10000) As Byte
        ' The fixed seed makes every call return identical bytes.
        Call New Random(7).NextBytes(dados)
        Return dados
    End Function

    Private Function Clica(nomeOrigem As String, origem As String, nomeDestino As String, destino As String, nomeBotao As String) As String
        Using form As New compactaArquivos.Form1()
            form.Show()
            ' Passing True searches nested containers too, and indexing (0) throws if no control
            ' has that name.
            form.Controls.Find(nomeOrigem, True)(0).Text = origem
            form.Controls.Find(nomeDestino, True)(0).Text = destino
            ' Closes the error message box, which would otherwise wait for a user.
            Using fechaMensagem As New Timer With {.Interval = 200, .Enabled = True}
                AddHandler fechaMensagem.Tick, Sub()
                                                   Dim ultimo = Application.OpenForms(Application.OpenForms.Count - 1)
                                                   If ultimo IsNot form Then ultimo.Close()
                                               End Sub
                ' PerformClick runs the handler before returning, so the timer can only tick while
                ' the handler pumps messages, as a modal dialog does.
                DirectCast(form.Controls.Find(nomeBotao, True)(0), Button).PerformClick()
            End Using
            ' This is read after the handler finishes, so it holds the last text the handler set.
            Return form.Controls.Find("lblmsg", True)(0).Text
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(pasta, True)
    End Sub

    <Fact>
    Public Sub CompactarGravaGZipDaOrigemEMostraOsTamanhos()
        Dim origem = Path.Combine(pasta, "arquivo.mdb")
        Dim destino = Path.Combine(pasta, "arqback.gz")
        File.WriteAllBytes(origem, Conteudo())

        Dim msg = Clica("txtCompactarOrigem", origem, "txtCompactarDestino", destino, "btnCompactar")

        Dim expandido As New MemoryStream()
        Using gz As New GZipStream(File.OpenRead(destino), CompressionMode.Decompress)
            gz.CopyTo(expandido)
        End Using
        ' Calling Conteudo again reproduces the written bytes because of its fixed seed.
        Assert.Equal(Conteudo(), expandido.ToArray())
        Assert.Contains("(original): " & New FileInfo(origem).Length, msg)
        Assert.Contains("(compactado): " & New FileInfo(destino).Length, msg)
    End Sub

    <Fact>
    Public Sub DescompactarGravaOsBytesOriginaisEMostraOsTamanhos()
        Dim origem = Path.Combine(pasta, "arqback.gz")
        Dim destino = Path.Combine(pasta, "arquivo3.mdb")
        ' Disposing the GZipStream finishes the gzip data and closes the file before the form
        ' opens it.
        Using gz As New GZipStream(File.Create(origem), CompressionMode.Compress)
            gz.Write(Conteudo(), 0, Conteudo().Length)
        End Using

        Dim msg = Clica("txtDescompactarOrigem", origem, "txtDescompactarDestino", destino, "btnDescompactar")

        Assert.Equal(Conteudo(), File.ReadAllBytes(destino))
        Assert.Contains("(original): " & New FileInfo(origem).Length, msg)
        Assert.Contains("(Descompactado): " & New FileInfo(destino).Length, msg)
    End Sub

    <Fact>
    Public Sub ArquivoInexistenteNaoDerrubaOPrograma()
        Dim existente = Path.Combine(pasta, "existente")
        File.WriteAllBytes(existente, Conteudo())
        ' Two buttons times two path pairs gives four clicks.
        For Each botao In {"Compactar", "Descompactar"}
            ' A missing source, then a destination in a missing folder.
            For Each par In {({Path.Combine(pasta, "inexistente"), Path.Combine(pasta, "saida")}),
                             ({existente, Path.Combine(pasta, "inexistente", "saida")})}
                Dim msg = Clica("txt" & botao & "Origem", par(0), "txt" & botao & "Destino", par(1), "btn" & botao)
                ' Without "tamanho", the message shows that the sizes line was never reached.
                Assert.DoesNotContain("tamanho", msg)
            Next
        Next
    End Sub

End Class
