Namespace Cylaza.Mediware.CAS.Domain

    Public Class RegistrationBLL

        ' "0" while the patient lives (or is not registered), "1" once deceased.
        Public Function CheckDeathOfPatient(ByVal ptNo As String, ByVal visitNo As Integer) As String
            ' If(..., 0) turns Nothing, when there is no patient row, into 0; a NULL PTN_DECEASED
            ' comes back as DBNull, which converts to "".
            Return Convert.ToString(If(Db.Scalar("SELECT PTN_DECEASED FROM PATIENT WHERE PT_NO = @ptNo", "@ptNo", ptNo), 0))
        End Function

        Public Function CheckValidOpNumber(ByVal ptNo As String) As String
            ' COUNT always returns a row, and the answer is Boolean.ToString, "True" or "False".
            Return (CInt(Db.Scalar("SELECT COUNT(*) FROM PATIENT WHERE PT_NO = @ptNo", "@ptNo", ptNo)) > 0).ToString()
        End Function
    End Class
End Namespace
