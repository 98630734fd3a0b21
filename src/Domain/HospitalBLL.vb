Imports Cylaza.Mediware.CAS.Core

Namespace Cylaza.Mediware.CAS.Domain

    Public Class HospitalBLL

        Public Function Retrieve(ByVal criteria As Criteria) As List(Of HospitalDto)
            Dim args As New List(Of Object)
            ' The WHERE text and its @pN values come from one call, so their names match; with no
            ' conditions every hospital is returned.
            Dim where As String = criteria.ToWhere(args)
            Dim result As New List(Of HospitalDto)
            For Each row As DataRow In Db.Query("SELECT MHN_DECIMAL FROM HOSPITAL" & where & " ORDER BY MH_CODE", args.ToArray()).Rows
                ' CInt throws when MHN_DECIMAL is NULL.
                result.Add(New HospitalDto With {.HospitalDecimal = CInt(row("MHN_DECIMAL"))})
            Next
            Return result
        End Function
    End Class
End Namespace
