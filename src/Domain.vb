Namespace Cylaza.Sysatro.CAS.Domain

    Public Class HospitalDto
    End Class

    Public Class PharmacyBLL
    End Class

    Public Class HospitalBLL
        ' One HospitalDto for each row of the hospital table.
        Public Function Retrieve(ByVal criteria As Criteria) As List(Of HospitalDto)
            Dim hospitals As New List(Of HospitalDto)()
            ' Both the connection and the reader sit in Using blocks, so they are closed even if
            ' the query throws.
            Using connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("Pharmacy").ConnectionString)
                connection.Open()
                ' Only the row count matters here: each row read adds one fresh HospitalDto, so a
                ' table with no rows gives an empty list.
                Using reader = New NpgsqlCommand("SELECT id FROM hospital", connection).ExecuteReader()
                    While reader.Read()
                        hospitals.Add(New HospitalDto())
                    End While
                End Using
            End Using
            Return hospitals
        End Function
    End Class

End Namespace
