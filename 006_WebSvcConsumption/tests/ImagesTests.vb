Imports Xunit

''' <summary>
''' xUnit runs classes in the same named collection one after another, never in parallel, so these
''' tests share one "Gateway" collection with the report and library tests.
''' </summary>
<Collection("Gateway")>
Public Class ImagesTests

    <Fact>
    Public Sub UploadCheck_ThenDownloadCheckShowsIt()
        ' Each test uses its own site number (621, 622, 623), so transactions and images posted by
        ' one test cannot appear in another test's single-row download.
        Using w As New Window()
            Dim f = w.Form
            ' Images attach to an existing transaction, so a sale is posted first and its returned
            ' gateway ID becomes the key for both upload and download.
            Dim id As Integer = w.Post(621, "SALE", "1.00")
            ' Upload and download are separate operations with their own credential boxes, so each
            ' one is signed in before it runs.
            Window.SignIn(f.txt_Images_ULChk_UserID, f.txt_Images_ULChk_Pass)
            f.txt_Images_ULChk_SiteID.Text = "621"
            f.txt_Images_ULChk_GatewayID.Text = CStr(id)
            f.txt_Images_ULChk_ReceiptData.Text = "check image 621"
            ' Execute is given both the outer tab and the inner operation tab.
            w.Execute(f.tabImages, f.tabImages_UploadCheck)
            Assert.Equal("Success", f.txt_Response_Response.Text)

            Window.SignIn(f.txt_Images_DLImage_UserID, f.txt_Images_DLImage_Pwd)
            f.txt_Images_DLImage_GatewayID.Text = CStr(id)
            w.Execute(f.tabImages, f.tabImages_DownloadCheck)

            ' Assert.Single fails on zero or several rows, so the download must return exactly the
            ' one image uploaded above.
            Dim row As DataRow = Assert.Single(w.Grid().Rows.Cast(Of DataRow)())
            Assert.Equal({CStr(id), "check image 621"}, Window.Cells(row, "gatewayid", "data"))
        End Using
    End Sub

    <Fact>
    Public Sub UploadSignature_ThenDownloadSignatureShowsIt()
        Using w As New Window()
            Dim f = w.Form
            Dim id As Integer = w.Post(622, "SALE", "1.00")
            Window.SignIn(f.txt_Images_ULSig_UserID, f.txt_Images_ULSig_Pwd)
            f.txt_Images_ULSig_SiteID.Text = "622"
            f.txt_Images_ULSig_GatewayID.Text = CStr(id)
            f.txt_Images_ULSig_SigData.Text = "signature 622"
            w.Execute(f.tabImages, f.tabImages_UploadSignature)
            Assert.Equal("Success", f.txt_Response_Response.Text)

            Window.SignIn(f.txt_Images_DLSig_UserID, f.txt_Images_DLSig_Pwd)
            f.txt_Images_DLSig_GatewayID.Text = CStr(id)
            w.Execute(f.tabImages, f.tabImages_DownloadSignature)

            Dim row As DataRow = Assert.Single(w.Grid().Rows.Cast(Of DataRow)())
            Assert.Equal({CStr(id), "signature 622"}, Window.Cells(row, "gatewayid", "data"))
        End Using
    End Sub

    <Fact>
    Public Sub UploadReceipt_ThenDownloadReceiptShowsIt()
        Using w As New Window()
            Dim f = w.Form
            Dim id As Integer = w.Post(623, "SALE", "1.00")
            Window.SignIn(f.txt_Images_ULRec_UserID, f.txt_Images_ULRec_Pass)
            f.txt_Images_ULRec_SiteID.Text = "623"
            f.txt_Images_ULRec_GatewayID.Text = CStr(id)
            f.txt_Images_ULRec_ReceiptData.Text = "receipt 623"
            ' With this format option selected, the download below expects the "filetype" column
            ' to read "X".
            f.rdo_Images_ULRec_FileFormat2.Checked = True
            w.Execute(f.tabImages, f.tabImages_UploadReceipt)
            ' Receipt upload is checked through the description text rather than the response
            ' text; for gateway ID 57 the expected text is "Stored receipt for gateway ID 57".
            Assert.Equal("Stored receipt for gateway ID " & id, f.txt_Response_Desc.Text)

            Window.SignIn(f.txt_Images_DLRec_UserID, f.txt_Images_DLRec_Pwd)
            f.txt_Images_DLRec_GatewayID.Text = CStr(id)
            w.Execute(f.tabImages, f.tabImages_DownloadReceipt)

            Dim row As DataRow = Assert.Single(w.Grid().Rows.Cast(Of DataRow)())
            ' Cells returns values in the order the column names are passed, which matches the
            ' order of the expected array.
            Assert.Equal({CStr(id), "X", "receipt 623"}, Window.Cells(row, "gatewayid", "filetype", "data"))
        End Using
    End Sub

End Class
