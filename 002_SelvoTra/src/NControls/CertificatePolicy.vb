Namespace NControls


    ''' <summary>
    ''' Decides whether to accept a server certificate on a secure web connection, whenever it is
    ''' used as the certificate policy.
    ''' </summary>
    Public Class CertificatePolicy
        Implements System.Net.ICertificatePolicy

        Public Function CheckValidationResult(ByVal iSrvPoint As System.Net.ServicePoint, ByVal iCertificate As System.Security.Cryptography.X509Certificates.X509Certificate, ByVal request As System.Net.WebRequest, ByVal iCertificateProblem As Integer) As Boolean Implements System.Net.ICertificatePolicy.CheckValidationResult
            ' Zero means no problem was reported, so any nonzero problem code rejects the
            ' certificate.
            Return iCertificateProblem = 0
        End Function

    End Class

End Namespace
