Imports System.Text
Imports Xunit

''' <summary>
''' Sharing the Gateway collection means xUnit never runs these tests in parallel with the other
''' classes marked the same way.
''' </summary>
<Collection("Gateway")>
Public Class ImagesTests

    <Fact>
    Public Sub UploadSignature_ThenDownloadSignatureShowsIt()
        Using w As New Window()
            Dim f = w.Form
            ' Site 521 is used by no other test in these classes, so rows from other tests cannot
            ' reach the single-row checks below.
            Dim id As Integer = w.Post(521, "SALE", "1.00")
            ' Each sub-tab has its own user and password boxes, so the upload and the download
            ' below each need their own SignIn.
            Window.SignIn(f.txt_Images_ULSig_UserID, f.txt_Images_ULSig_Pwd)
            f.txt_Images_ULSig_GatewayID.Text = CStr(id)
            f.txt_Images_ULSig_SigData.Text = "signature 521"
            w.Execute(f.tabImages, f.tabImages_UploadSignature)
            ' The expected description embeds the gateway ID that Post returned.
            Assert.Equal("Stored signature for gateway ID " & id, f.txt_Response_Desc.Text)

            Window.SignIn(f.txt_Images_DLSig_UserID, f.txt_Images_DLSig_Pwd)
            f.txt_Images_DLSig_GatewayID.Text = CStr(id)
            w.Execute(f.tabImages, f.tabImages_DownloadSignature)

            ' Assert.Single fails unless the grid holds exactly one row.
            Dim row As DataRow = Assert.Single(w.Grid().Rows.Cast(Of DataRow)())
            Assert.Equal({CStr(id), "signature 521"}, Window.Cells(row, "gatewayid", "data"))
        End Using
    End Sub

    <Fact>
    Public Sub DownloadImage_ShowsTheStoredImageUnderTheDefaultFileName()
        Using w As New Window()
            Dim f = w.Form
            Dim id As Integer = w.Post(522, "SALE", "1.00")
            Dim image() As Byte = Encoding.ASCII.GetBytes("image 522")
            ' Uploads through the Images service directly, with an empty file name. The download
            ' step below must therefore supply the name from the default-name box.
            Call New WSImages.Images().UploadImage(Window.Account, Window.Password, 522, id, "", "1", "J", "P", "", "", image)
            Window.SignIn(f.txt_Images_DLImage_UserID, f.txt_Images_DLImage_Pwd)
            f.txt_Images_DLImage_GatewayID.Text = CStr(id)
            f.txt_Images_DLImage_DefFileName.Text = "receipt-522.jpg"
            w.Execute(f.tabImages, f.tabImages_DownloadImage)

            Dim row As DataRow = Assert.Single(w.Grid().Rows.Cast(Of DataRow)())
            ' The data column holds the Base64 text of the raw bytes, so the expected value is
            ' encoded the same way.
            Assert.Equal({CStr(id), "receipt-522.jpg", Convert.ToBase64String(image)}, Window.Cells(row, "gatewayid", "filename", "data"))
        End Using
    End Sub

End Class
