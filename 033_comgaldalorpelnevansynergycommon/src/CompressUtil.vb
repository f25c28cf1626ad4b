Public Class CompressUtil
    ''' <summary>
    ''' Returns Nothing, not an empty array, for Nothing or zero-length input; otherwise returns a
    ''' complete GZip stream with header and trailer.
    ''' </summary>
    Public Shared Function compressBytes(ByVal arrBytes() As Byte) As Byte()
        Dim arrOut() As Byte = Nothing

        If Not arrBytes Is Nothing AndAlso arrBytes.Length > 0 Then
            Dim msBytes As New System.IO.MemoryStream()
            Dim gzBytes As New System.IO.Compression.GZipStream(msBytes, System.IO.Compression.CompressionMode.Compress)

            gzBytes.Write(arrBytes, 0, arrBytes.Length)
            gzBytes.Flush()
            ' Closing writes the final compressed block and the GZip trailer into msBytes, so it
            ' must come before ToArray or the output would be truncated.
            gzBytes.Close()

            arrOut = msBytes.ToArray()
        End If

        Return arrOut
    End Function

    ''' <summary>
    ''' Returns String.Empty when there is nothing to encode, and decompressBase64 maps that empty
    ''' string back to Nothing.
    ''' </summary>
    Public Shared Function compressBytesToBase64(ByVal arrBytes() As Byte) As String
        Dim strOut As String = String.Empty
        Dim arrBytesZipped() As Byte = compressBytes(arrBytes)

        If Not arrBytesZipped Is Nothing AndAlso arrBytesZipped.Length > 0 Then
            strOut = Convert.ToBase64String(arrBytesZipped)
        End If

        Return strOut
    End Function

    ''' <summary>
    ''' Nothing is returned for empty input, invalid Base64 or data that fails to decompress, so
    ''' callers cannot tell these cases apart.
    ''' </summary>
    Public Shared Function decompressBase64(ByVal strBase64 As String) As Byte()
        Dim arrDecompressedBytes() As Byte = Nothing

        If Not strBase64 Is Nothing AndAlso strBase64.Length > 0 Then
            Dim arrBase64 As Byte() = Nothing

            Try
                arrBase64 = System.Convert.FromBase64String(strBase64)
            Catch ex As Exception
                arrBase64 = Nothing
            End Try

            If Not arrBase64 Is Nothing AndAlso arrBase64.Length > 0 Then
                arrDecompressedBytes = decompressBytes(arrBase64)
            End If
        End If

        Return arrDecompressedBytes
    End Function

    ''' <summary>
    ''' Decompresses in 2048-byte reads, collects the chunks, then joins them into one exactly sized
    ''' array; Nothing means empty input, corrupt data or empty output.
    ''' </summary>
    Public Shared Function decompressBytes(ByVal compBytes() As Byte) As Byte()
        Dim arrOut() As Byte = Nothing

        If Not compBytes Is Nothing AndAlso compBytes.Length > 0 Then
            Dim arrListBytes As New ArrayList()

            Try
                Dim msBytes As New System.IO.MemoryStream(compBytes)
                Dim gzBytes As New System.IO.Compression.GZipStream(msBytes, System.IO.Compression.CompressionMode.Decompress)
                Dim brBytes As New System.IO.BinaryReader(gzBytes)
                Dim lBuff As Integer = 1024 * 2

                Dim bDone As Boolean = False

                While Not bDone
                    Dim arrBuff() As Byte = brBytes.ReadBytes(lBuff)
                    Dim lRead As Integer = -1

                    If Not arrBuff Is Nothing Then
                        lRead = arrBuff.Length

                        If lRead > 0 Then arrListBytes.Add(arrBuff)
                    End If

                    ' ReadBytes returns fewer bytes than asked only at end of stream: 5000 bytes
                    ' read as 2048, 2048, 904 and stop; exactly 4096 read as 2048, 2048, then an
                    ' empty read ends the loop.
                    bDone = (lRead < lBuff)
                End While
            Catch exRead As Exception
                ' Corrupt data discards the chunks already read, so no partial result is returned.
                arrListBytes.Clear()
            End Try

            If arrListBytes.Count > 0 Then
                Dim lLen As Integer = 0

                ' The first pass sums the chunk lengths to size the result; the second copies the
                ' chunks in their original order.
                For i As Integer = 0 To arrListBytes.Count - 1
                    Dim arrTmp() As Byte = arrListBytes.Item(i)
                    lLen += arrTmp.Length
                Next

                If lLen > 0 Then
                    Dim arrBytes(lLen - 1) As Byte
                    Dim lCount As Integer = 0

                    For i As Integer = 0 To arrListBytes.Count - 1
                        Dim arrTmp() As Byte = arrListBytes.Item(i)

                        For j As Integer = 0 To arrTmp.Length - 1
                            arrBytes(lCount) = arrTmp(j)
                            lCount = lCount + 1
                        Next
                    Next

                    arrOut = arrBytes
                End If
            End If

        End If

        Return arrOut
    End Function

End Class
