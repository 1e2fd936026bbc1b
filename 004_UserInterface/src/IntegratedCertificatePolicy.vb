''' <summary>
''' The certificate policy of the online registration: a server certificate is accepted when the
''' system's own validation found no problem with it.
''' </summary>
Public Class IntegratedCertificatePolicy
    Implements System.Net.ICertificatePolicy

    Public Function CheckValidationResult(ByVal srvPoint As System.Net.ServicePoint, ByVal certificate As System.Security.Cryptography.X509Certificates.X509Certificate, ByVal request As System.Net.WebRequest, ByVal certificateProblem As Integer) As Boolean Implements System.Net.ICertificatePolicy.CheckValidationResult
        Return certificateProblem = 0
    End Function

End Class
