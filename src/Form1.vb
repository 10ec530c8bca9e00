' Compresses one file into gzip format and decompresses it back, taking the paths from text boxes
' on the form. Each button handler calls a worker method, then reads both files' sizes from disk
' and shows them in a label. Both workers share the four stream fields, assign the ones they use,
' and close them in Finally. Errors are shown in a message box and are not passed on to the
' caller.
Option Explicit On 
Imports System.IO
Imports System.IO.Compression
Imports System.Text
Public Class Form1

    ''' <summary>
    ''' These fields stay alive between calls, and each worker reassigns the ones it opens before
    ''' using them.
    ''' </summary>
    Dim streamFonte As FileStream
    Dim streamDestino As FileStream
    Dim streamCompactado As GZipStream
    Dim streamDescompactado As GZipStream


    Sub compactaArquivo(ByVal arquivoOrigem As String, ByVal arquivoDestino As String)
        Dim bytesLidos As Integer
        Try
            streamFonte = New FileStream(arquivoOrigem, FileMode.Open, FileAccess.Read)
            ' FileMode.Create overwrites an existing destination, so it is emptied even if
            ' compression later fails.
            streamDestino = New FileStream(arquivoDestino, FileMode.Create, FileAccess.Write)
            ' Because leaveOpen is True, closing the gzip stream leaves streamDestino open. The
            ' gzip stream must be closed first so its final bytes reach the still-open file.
            streamCompactado = New GZipStream(streamDestino, CompressionMode.Compress, True)
            ' VB sizes arrays by upper bound, so this holds 4097 bytes, but each read fills at
            ' most 4096.
            Dim bytes(4096) As Byte
            Do
                ' Read returns 0 only at end of file. A shorter count, such as 1000, writes just
                ' those 1000 bytes.
                bytesLidos = streamFonte.Read(bytes, 0, 4096)
                If bytesLidos = 0 Then Exit Do
                streamCompactado.Write(bytes, 0, bytesLidos)
            Loop
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If streamFonte IsNot Nothing Then streamFonte.Close()
            ' This order matters: closing streamDestino before the gzip stream would lose the
            ' compressed tail.
            If streamCompactado IsNot Nothing Then streamCompactado.Close()
            If streamDestino IsNot Nothing Then streamDestino.Close()
        End Try
    End Sub

    Sub descompactaArquivo(ByVal arquivoOrigem As String, ByVal arquivoDestino As String)
        Dim bytesLidos As Integer
        Try
            streamFonte = New FileStream(arquivoOrigem, FileMode.Open, FileAccess.Read)
            streamDestino = New FileStream(arquivoDestino, FileMode.Create, FileAccess.Write)
            ' The gzip stream wraps the source file here, so each Read returns decompressed bytes.
            streamDescompactado = New GZipStream(streamFonte, CompressionMode.Decompress, True)
            Dim bytes(4096) As Byte
            Do
                bytesLidos = streamDescompactado.Read(bytes, 0, 4096)
                If bytesLidos = 0 Then Exit Do
                streamDestino.Write(bytes, 0, bytesLidos)
            Loop

        Catch ex As Exception
            ' After an error, the destination may already exist, holding partial or no output.
            MsgBox(ex.Message)
        Finally
            If streamFonte IsNot Nothing Then streamFonte.Close()
            If streamDescompactado IsNot Nothing Then streamDescompactado.Close()
            If streamDestino IsNot Nothing Then streamDestino.Close()
        End Try
    End Sub


    Private Sub btnCompactar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompactar.Click
        'Procedimento de transmissão está realizando chamando do procedimento de compactação e
        ' informado o arquivo de origem e destino do arquivo compactado. 
        Dim origem As FileInfo
        Dim destino As FileInfo
        Dim lblmsgAux As New StringBuilder 'StringBuilder para concatenar mensagem

        ' The sizes are read from disk after the call; when either file is missing, the error
        ' has been shown and there is no size to show.
        compactaArquivo(txtCompactarOrigem.Text, txtCompactarDestino.Text)
        origem = New FileInfo(txtCompactarOrigem.Text)
        destino = New FileInfo(txtCompactarDestino.Text)
        ' A destination left behind by a failed call still passes this check.
        If Not origem.Exists OrElse Not destino.Exists Then Exit Sub
        lblmsgAux.Append("Arquivo Origem tamanho (original): ")
        ' Length is a byte count, turned into text implicitly.
        lblmsgAux.AppendLine(origem.Length)
        lblmsgAux.Append("Arquivo Destino tamanho (compactado): ")
        lblmsgAux.AppendLine(destino.Length)
        lblmsg.Text = lblmsgAux.ToString


    End Sub

    Private Sub btnDescompactar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDescompactar.Click
        'Procedimento de transmissão está realizando chamando do procedimento de descompactação e
        ' informado o arquivo de origem e destino do arquivo descompactado. 
        Dim origem As FileInfo
        Dim destino As FileInfo
        Dim lblmsgAux As New StringBuilder 'StringBuilder para concatenar mensagem

        descompactaArquivo(txtDescompactarOrigem.Text, txtDescompactarDestino.Text)
        ' In this handler, origem is the gzip input and destino is the restored file.
        origem = New FileInfo(txtDescompactarOrigem.Text)
        destino = New FileInfo(txtDescompactarDestino.Text)
        If Not origem.Exists OrElse Not destino.Exists Then Exit Sub
        lblmsgAux.Append("Arquivo Origem tamanho (original): ")
        lblmsgAux.AppendLine(origem.Length)
        lblmsgAux.Append("Arquivo Destino tamanho (Descompactado): ")
        lblmsgAux.AppendLine(destino.Length)
        lblmsg.Text = lblmsgAux.ToString

    End Sub

End Class
