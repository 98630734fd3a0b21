Namespace Cylaza.Mediware.CAS.Domain

    Public Class BillingBLL

        Public Function BL_Patientinfo(ByVal ptNo As String, ByVal visitNo As String, ByVal isInPatient As Boolean, ByVal userCode As String) As DataTable
            ' Returns every PATIENT column for the number, one row or an empty table when the
            ' number is unknown.
            Return Db.Query("SELECT * FROM PATIENT WHERE PT_NO = @ptNo", "@ptNo", ptNo)
        End Function

        ' The referring doctor and hospital of the patient's latest bill at the hospital.
        Public Function GetRefhospitaldoctor(ByVal visitNo As String, ByVal mhCode As String, ByVal ptNo As String, ByVal userCode As String) As DataTable
            ' The inner joins run before ORDER BY and LIMIT, so a bill whose doctor or reference
            ' hospital row is missing is passed over and the next highest PRSLNO is used; deleted
            ' bills never count, and the aliases are the names callers read the values by.
            Return Db.Query("SELECT D.DOC_NAME, B.RFDO_CODE AS VSC_REFREQDOCODE, R.RHC_DESC, B.RH_CODE AS VSC_REFREQHOCODE" &
                " FROM BILL B JOIN DOCTOR D ON D.DO_CODE = B.RFDO_CODE JOIN REFERENCE_HOSPITAL R ON R.RH_CODE = B.RH_CODE" &
                " WHERE B.MH_CODE = @mhCode AND B.PT_NO = @ptNo AND B.DELETED = 0 ORDER BY B.PRSLNO DESC LIMIT 1",
                "@mhCode", mhCode, "@ptNo", ptNo)
        End Function
    End Class
End Namespace
