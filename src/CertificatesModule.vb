Imports MySql.Data.MySqlClient

''' <summary>
''' Looks up the till's certificates (NORRELIX and WEBSRM) by serial number. They are rows of
''' norrelix_certificates, written by the WEB-SRM client when it enrols, replaces or deletes them.
''' </summary>
Module CertificatesModule

    ''' <summary>What DiaCertificateWizzard and Principal.CheckCertificate show of a certificate.</summary>
    Public Class CertificateDetails
        Public Property SerialNumber As String
        Public Property Kind As String
        Public Property FriendlyName As String
        Public Property Subject As String
        Public Property ValidFrom As Date
        Public Property ValidUntil As Date
        Public Property Issueby As String
    End Class

    ''' <summary>
    ''' The certificate with this serial number, or Nothing when the serial is empty, no row has it
    ''' or the query fails.
    ''' </summary>
    Public Function FindCertificateDetails(serial As String) As CertificateDetails
        If String.IsNullOrWhiteSpace(serial) Then Return Nothing
        Dim sql As String = "
                    SELECT serial_number, kind, friendly_name, subject, issued_by, valid_from, valid_until
                      FROM norrelix_certificates
                     WHERE serial_number = @serial
                     LIMIT 1"
        Try
            Using connection As New MySqlConnection(Principal.Coneccion)
                connection.Open()
                Using cmd As New MySqlCommand(sql, connection)
                    cmd.Parameters.AddWithValue("@serial", serial.Trim())
                    Using reader As MySqlDataReader = cmd.ExecuteReader()
                        If Not reader.Read() Then Return Nothing
                        Dim details As New CertificateDetails()
                        details.SerialNumber = reader("serial_number").ToString()
                        details.Kind = reader("kind").ToString()
                        details.FriendlyName = reader("friendly_name").ToString()
                        details.Subject = reader("subject").ToString()
                        details.Issueby = reader("issued_by").ToString()
                        If Not IsDBNull(reader("valid_from")) Then details.ValidFrom = CDate(reader("valid_from"))
                        If Not IsDBNull(reader("valid_until")) Then details.ValidUntil = CDate(reader("valid_until"))
                        Return details
                    End Using
                End Using
            End Using
        Catch ex As Exception
            Console.WriteLine("FindCertificateDetails: " & ex.Message)
            Return Nothing
        End Try
    End Function

End Module
