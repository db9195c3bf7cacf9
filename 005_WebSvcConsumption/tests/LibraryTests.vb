Imports System.Text
Imports System.Xml
Imports Xunit

<Collection("Gateway")>
Public Class LibraryTests

    <Fact>
    Public Sub UploadImage_StoresTheBytesThatDownloadImageReturns()
        ' Posts a sale through the Transact service with no form involved. The reply is XML whose
        ' gatewayid node identifies the new transaction.
        Dim posted As XmlNode = New WSTransact.Transact().PostXML(CInt(Window.Account), 541, 1, Window.Password, "", "", "", "<request><transtype>SALE</transtype></request>")
        Dim id As Integer = CInt(posted.SelectSingleNode("//gatewayid").InnerText)
        ' Bytes 250 and 255 lie outside ASCII, so an exact round trip shows the binary data
        ' survives the Base64 step unchanged.
        Dim image() As Byte = {0, 1, 2, 250, 255}
        Dim client As New WSImages.Images()
        Dim stored As XmlNode = client.UploadImage(Window.Account, Window.Password, 541, id, "check-541.tif", "1", "T", "T", "", "", image)
        Assert.Equal("Success", stored.SelectSingleNode("//response").InnerText)

        ' The upload gave its own file name, so that name comes back and the default "unused.tif"
        ' does not.
        Dim row As XmlNode = client.DownloadImage(Window.Account, Window.Password, id, "unused.tif").SelectSingleNode("//image")
        Assert.Equal("check-541.tif", row.SelectSingleNode("filename").InnerText)
        Assert.Equal(image, Convert.FromBase64String(row.SelectSingleNode("data").InnerText))
    End Sub

    <Fact>
    Public Sub CheckValidationResult_AcceptsProblemZeroAndOthersOnlyWhenDefaultValidate()
        ' Problem 0 is accepted on its own. A nonzero problem is rejected until the shared
        ' DefaultValidate flag is set.
        Dim policy As New CertificateIssues()
        Try
            Assert.True(policy.CheckValidationResult(Nothing, Nothing, Nothing, 0))
            Assert.False(policy.CheckValidationResult(Nothing, Nothing, Nothing, -2146762487))
            CertificateIssues.DefaultValidate = True
            Assert.True(policy.CheckValidationResult(Nothing, Nothing, Nothing, -2146762487))
        Finally
            ' DefaultValidate is shared state, so Finally clears it even when an assertion fails;
            ' later tests never see it set.
            CertificateIssues.DefaultValidate = False
        End Try
    End Sub

End Class
