' Reads the back page of a trailer's vehicle licence from the selected attachment and, once the
' user confirms, copies the parsed values into the form's truck data. The click handler gets the
' attachment as a local temp file and requests an access token. It then posts the image for
' recognition and shows the parsed fields in a dialog before writing them to the first row of
' S_TRUCK. A double-click on the picture opens the same temp file with the system's default
' program. Both handlers build the file name as the attachment id, a dot and the stored postfix.
Imports System.IO
Imports Newtonsoft.Json
Imports System.Web
Imports QUANEREL.Common
Imports TMS.GUI.LogixConnector
Partial Public Class frmTruckEdit
    Inherits TMS.GUI.Control.CBaseForm

    ''' <summary>
    ''' Any failure in the token request, the recognition, the parsing or the writes lands in the
    ''' single catch below, so the user sees one generic message whatever went wrong.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Dim dr As DataRow = CommonHelper.GetSelectDataRow(CGridControl1)
        If dr Is Nothing Then
            Return
        Else
            ' A row without a postfix has no usable file name, so nothing is attempted.
            If dr("POSTFIX").ToString = "" Then
                Return
            End If
        End If
        Dim fileName As String
        fileName = dr("ATTACHMENT_ID").ToString + "." + dr("POSTFIX").ToString
        ' AndAlso calls DownloadFile only when no copy is already in the Temp folder. The method
        ' quits if that download also fails.
        If File.Exists(Application.StartupPath + "\Temp\" + fileName) = False AndAlso UIProxy.DownloadFile("\Attachment\" + fileName, Application.StartupPath + "\Temp\" + fileName) = False Then
            Return
        End If

        '百度接口
        Try

            ' The first request sends the key pair as query parameters to get a token. The
            ' recognition request then carries that token in its own query string.
            Dim param As String = "?grant_type=client_credentials&client_id=" + apiKey + "&client_secret=" + secretKey
            Dim resultStr As String = postWebRequest(tokenUrl + param, "")
            Dim resultObj As Object
            resultObj = JsonConvert.DeserializeObject(resultStr)

            Dim access_token As String = resultObj("access_token").ToString()
            param = "?access_token=" + access_token

            Dim retBase64 As String = PicToBase64(fileName)
            ' The Base64 text is URL-encoded because it travels as a form field, where characters
            ' such as + and / would otherwise be altered.
            Dim bodyStr As String = HttpUtility.UrlEncode(retBase64)
            bodyStr = "vehicle_license_side=back&image=" + bodyStr

            resultStr = postWebRequest(Me.vehicleLicenseUrl + param, bodyStr)
            resultObj = JsonConvert.DeserializeObject(resultStr)

            ' words_result is turned back into text and parsed again so each field can be indexed
            ' by its label. A missing label throws and ends in the catch.
            Dim word As String = resultObj("words_result").ToString()
            resultObj = JsonConvert.DeserializeObject(word)

            '读取r车辆行驶证背面信息
            '检验记录
            Dim inspectionRecord As String = resultObj("检验记录")("words").ToString()
            '核定载质量
            Dim approvedLoad As String = resultObj("核定载质量")("words").ToString()
            '整备质量
            Dim tareMass As String = resultObj("整备质量")("words").ToString()
            '外廓尺寸
            Dim outlineDimension As String = resultObj("外廓尺寸")("words").ToString()
            '核定载人数
            Dim approvedNumber As String = resultObj("核定载人数")("words").ToString()
            '总质量
            Dim totalMass As String = resultObj("总质量")("words").ToString()
            '燃油类型
            Dim fuelType As String = resultObj("燃油类型")("words").ToString()
            '准牵引总质量
            Dim towingMass As String = resultObj("准牵引总质量")("words").ToString()
            '备注
            Dim memo As String = resultObj("备注")("words").ToString()
            '档案编号
            Dim archiveNumber As String = resultObj("档案编号")("words").ToString()
            '号牌号码
            Dim plateNumber As String = resultObj("号牌号码")("words").ToString()
            '证芯编号
            Dim chipNumber As String = resultObj("证芯编号")("words").ToString()

            ' Nothing is written unless the user answers Yes to the dialog listing every
            ' recognized field.
            If MessageBox.Show("检验记录: " + inspectionRecord + "" + _
                        vbCrLf + "核定载质量: " + approvedLoad + vbCrLf + "整备质量: " + tareMass + vbCrLf + "外廓尺寸: " + outlineDimension + "" + _
                        vbCrLf + "核定载人数: " + approvedNumber + vbCrLf + "总质量: " + totalMass + "" + _
                        vbCrLf + "燃油类型: " + fuelType + vbCrLf + "准牵引总质量: " + towingMass + "" + _
                        vbCrLf + "备注: " + memo + vbCrLf + "档案编号: " + archiveNumber + "" + _
                        vbCrLf + "号牌号码: " + plateNumber + vbCrLf + "证芯编号: " + chipNumber + "" + vbCrLf + vbCrLf + "是否写入？", "挂车行驶证副页解析结果", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                ' The outline is split on the letter X into length, width and height. For
                ' 4000X2500X3000mm the columns get 4000, 2500 and 3000, and only the last part
                ' carries the unit.
                Dim high As String = outlineDimension.Split("X"c)(2).Replace("mm", "")
                Dim bfDate As Date = DateTime.ParseExact(memo, "yyyy-MM-dd", Nothing)
                ' The validity value takes the year from the first four characters and the month
                ' from characters six and seven. The day is the last day of that month, so month
                ' 02 in a leap year gives day 29.
                Dim yxq As String = inspectionRecord.Substring(0, 4) + "-" + inspectionRecord.Substring(5, 2) + "-" + CStr(DateTime.DaysInMonth(CInt(inspectionRecord.Substring(0, 4)), CInt(inspectionRecord.Substring(5, 2))))
                ' The weight fields drop their kg suffix and are stored as text, always in row 0.
                ds.Tables("S_TRUCK").Rows(0).Item("GUA_HDZZL") = approvedLoad.Replace("kg", "")
                ds.Tables("S_TRUCK").Rows(0).Item("GUA_ZBZL") = tareMass.Replace("kg", "")
                ds.Tables("S_TRUCK").Rows(0).Item("CHANG") = outlineDimension.Split("X"c)(0)
                ds.Tables("S_TRUCK").Rows(0).Item("WIDTH") = outlineDimension.Split("X"c)(1)
                ds.Tables("S_TRUCK").Rows(0).Item("HIGH") = high
                ds.Tables("S_TRUCK").Rows(0).Item("GUA_ZZL") = totalMass.Replace("kg", "")
                ' The memo must be exactly yyyy-MM-dd. Otherwise ParseExact throws before the first
                ' write, and the row keeps all its values.
                ds.Tables("S_TRUCK").Rows(0).Item("GUA_BF_DATE") = bfDate
                ds.Tables("S_TRUCK").Rows(0).Item("GUA_YXQ") = yxq
            End If

        Catch ex As Exception
            MessageBox.Show("识别失败，请确认图片为行驶证副页，且图片清晰。")
        End Try

    End Sub

    Private Sub pic1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pic1.DoubleClick
        Dim dr As DataRow = CommonHelper.GetSelectDataRow(CGridControl1)
        If dr Is Nothing Then
            Return
        End If
        Dim fileName As String
        fileName = dr("ATTACHMENT_ID").ToString + "." + dr("POSTFIX").ToString
        ' Unlike the click handler, this one tries the download first and falls back to an
        ' existing temp copy only when the download fails.
        If UIProxy.DownloadFile("\Attachment\" + fileName, Application.StartupPath + "\Temp\" + fileName) = False AndAlso File.Exists(Application.StartupPath + "\Temp\" + fileName) = False Then
            MessageBox.Show("文件读取失败", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        ' Opens the file with the program the system associates with its extension.
        System.Diagnostics.Process.Start(Application.StartupPath + "\Temp\" + fileName)

    End Sub
End Class
