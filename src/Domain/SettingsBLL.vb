Namespace Cylaza.Mediware.CAS.Domain

    Public Class SettingsBLL

        ' The financial year, April to March, that holds the date: "2026-2027".
        Public Function GetFinancialYear(ByVal value As Date) As String
            Dim startYear As Integer = If(value.Month >= 4, value.Year, value.Year - 1)
            Return startYear & "-" & (startYear + 1)
        End Function
    End Class
End Namespace
