Namespace Cylaza.Mediware.CAS.Core

    ' Conditions of a Retrieve: each "field operator value", joined by its conjunction, becomes a parameterised WHERE.
    Public Class Criteria

        Private ReadOnly items As New List(Of Object())

        Public Sub Clear()
            items.Clear()
        End Sub

        Public Sub Add(ByVal field As String, ByVal [operator] As String, ByVal value As Object, ByVal conjunction As String)
            items.Add(New Object() {field, [operator], value, conjunction})
        End Sub

        ' The WHERE clause ("" when empty); its values go into args as "@pN", value pairs.
        Friend Function ToWhere(ByVal args As List(Of Object)) As String
            If items.Count = 0 Then Return ""
            Dim where As New System.Text.StringBuilder(" WHERE")
            For i As Integer = 0 To items.Count - 1
                where.AppendFormat(" {0} {1} @p{2} {3}", items(i)(0), items(i)(1), i, If(i = items.Count - 1, "", items(i)(3)))
                args.Add("@p" & i)
                args.Add(items(i)(2))
            Next
            Return where.ToString()
        End Function
    End Class
End Namespace
