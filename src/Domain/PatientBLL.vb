Namespace Cylaza.Mediware.CAS.Domain

    Public Class PatientBLL

        ' Patient numbers are stored trimmed and in upper case.
        Public Function PatientNumberConvert(ByVal ptNo As String) As String
            Return ptNo.Trim().ToUpperInvariant()
        End Function
    End Class
End Namespace
