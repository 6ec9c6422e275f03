' Stand-in for a text-recognition (OCR) cloud service: /oauth/2.0/token and /rest/2.0/ocr/v1/vehicle_license,
' driving_license, bankcard. It cannot read pixels: it answers with the text the image carries itself, the
' "label:value" lines of a PNG iTXt chunk (UTF-8, uncompressed). An image without one gets an error answer.
Module OcrServer
    Private ReadOnly Tokens As New HashSet(Of String)

    Private Function Fail(code As Integer, msg As String) As String
        Return New JObject(New JProperty("error_code", code), New JProperty("error_msg", msg)).ToString
    End Function

    Function Token(q As NameValueCollection) As String
        If String.IsNullOrEmpty(q("client_id")) OrElse String.IsNullOrEmpty(q("client_secret")) Then
            Return New JObject(New JProperty("error", "invalid_client"), New JProperty("error_description", "unknown client id")).ToString
        End If
        Dim t = Guid.NewGuid().ToString("N")
        Tokens.Add(t)
        Return New JObject(New JProperty("access_token", t), New JProperty("expires_in", 2592000)).ToString
    End Function

    ''' <summary>api: vehicle_license, driving_license or bankcard; form: the body (image=Base64, vehicle_license_side).</summary>
    Function Recognize(api As String, q As NameValueCollection, form As NameValueCollection) As String
        If Not Tokens.Contains(If(q("access_token"), "")) Then Return Fail(110, "Access token invalid or no longer valid")
        If String.IsNullOrEmpty(form("image")) Then Return Fail(216200, "empty image")
        Dim lines = PngText(form("image"))
        If lines.Count = 0 Then Return Fail(216630, "recognize error")
        Dim logId = New JProperty("log_id", DateTime.Now.Ticks)
        If api = "bankcard" Then
            Dim g = Function(k As String) If(lines.ContainsKey(k), lines(k), "")
            Return New JObject(logId, New JProperty("result", New JObject(New JProperty("bank_card_number", g("bank_card_number")),
                New JProperty("valid_date", g("valid_date")), New JProperty("bank_name", g("bank_name")), New JProperty("bank_card_type", 1)))).ToString
        End If
        Dim words As New JObject
        For Each kv In lines
            words(kv.Key) = New JObject(New JProperty("words", kv.Value))
        Next
        Return New JObject(logId, New JProperty("words_result_num", lines.Count), New JProperty("words_result", words)).ToString
    End Function

    ''' <summary>
    ''' The "label:value" lines of the image's iTXt chunks. A PNG is an 8-byte signature, then chunks of length (4
    ''' bytes, big-endian), type (4), data, CRC (4). iTXt data: keyword, 0, compression flag, compression method,
    ''' language tag, 0, translated keyword, 0, text. Anything else (not Base64, not PNG) gives no lines.
    ''' </summary>
    Private Function PngText(base64 As String) As Dictionary(Of String, String)
        Dim r As New Dictionary(Of String, String)
        Try
            Dim b = Convert.FromBase64String(base64)
            If Not b.Take(8).SequenceEqual(New Byte() {137, 80, 78, 71, 13, 10, 26, 10}) Then Return r
            Dim p = 8
            Do While p + 12 <= b.Length
                Dim n = (CInt(b(p)) << 24) Or (CInt(b(p + 1)) << 16) Or (CInt(b(p + 2)) << 8) Or b(p + 3)
                Dim type = Encoding.ASCII.GetString(b, p + 4, 4), data = p + 8
                If type = "IEND" OrElse n < 0 OrElse data + n + 4 > b.Length Then Exit Do
                Dim z1 = Array.IndexOf(b, CByte(0), data, n)
                If type = "iTXt" AndAlso z1 >= 0 AndAlso b(z1 + 1) = 0 Then
                    Dim z2 = Array.IndexOf(b, CByte(0), z1 + 3, data + n - z1 - 3)
                    Dim z3 = Array.IndexOf(b, CByte(0), z2 + 1, data + n - z2 - 1)
                    For Each line In Encoding.UTF8.GetString(b, z3 + 1, data + n - z3 - 1).Split(ControlChars.Lf)
                        Dim i = line.IndexOf(":"c)
                        If i > 0 Then r(line.Substring(0, i).Trim()) = line.Substring(i + 1).Trim()
                    Next
                End If
                p = data + n + 4
            Loop
        Catch ex As Exception
            ' Not Base64 or a broken chunk: whatever was read so far stands.
        End Try
        Return r
    End Function
End Module
