Option Strict On
Option Explicit On 

Imports System
Imports System.Net
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates

Public Class CertificateIssues
	Implements System.Net.ICertificatePolicy

	''' <summary>
	''' Shared, so setting it to True makes every instance accept certificates that reported a
	''' problem; it starts out False.
	''' </summary>
	Public Shared DefaultValidate As Boolean = False

	Public Function CheckValidationResult(ByVal srvPoint As System.Net.ServicePoint, ByVal cert As System.Security.Cryptography.X509Certificates.X509Certificate, ByVal request As System.Net.WebRequest, ByVal problem As Integer) As Boolean Implements System.Net.ICertificatePolicy.CheckValidationResult
		' A problem code of 0 means the certificate passed its checks; any other code is accepted
		' only while DefaultValidate is True.
		Return (problem = 0) OrElse CertificateIssues.DefaultValidate
	End Function
End Class
