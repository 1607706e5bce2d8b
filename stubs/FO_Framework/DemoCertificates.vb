' Part of the stand-in for FO_Framework.Demo (see Demo.vb): certificate enrolment, replacement and deletion, and
' WEB-SRM users. Certificates are rows of norrelix_certificates; their serial numbers and the key pair name go into
' norrelix_cash_registers.attributes ($.CertificateSerialNumberNORRELIX, $.CertificateSerialNumberWebSRM,
' $.CertificateKeyPairName), where Principal.FillRevenuInfo reads them and CertificatesModule finds the rows.
Imports System.Globalization
Imports MySql.Data.MySqlClient

Namespace FO_Framework

    Partial Public Class Demo

        Private Const KindNorrelix As String = "NORRELIX"
        Private Const KindWebSrm As String = "WEBSRM"
        Private Const Issuer As String = "CN=WEB-SRM stand-in CA, O=Tax authority stand-in, C=CA"
        Private Const YearsValid As Integer = 2

        ''' <summary>Enrols the till: two new certificates (NORRELIX and WEBSRM) replace any it had.</summary>
        Public Function DemoGetCertificates() As Boolean
            Try
                Dim refusal As String = MissingEnrolmentData()
                If refusal <> "" Then
                    LogError("Certificates not created: " & refusal, "400")
                    Return False
                End If
                Dim keyPairName As String = Param("CertificateKeyPairName")
                Dim serialNorrelix As String = NewSerialNumber()
                Dim serialWebSrm As String = NewSerialNumber()
                Using connection = OpenConnection()
                    Dim transaction As MySqlTransaction = connection.BeginTransaction()
                    Try
                        Using cmd = Command("DELETE FROM norrelix_certificates
                                              WHERE cash_registers_id = @id AND kind IN ('NORRELIX', 'WEBSRM')",
                                            connection, transaction, "@id", _idCashier)
                            cmd.ExecuteNonQuery()
                        End Using
                        InsertCertificate(connection, transaction, serialNorrelix, KindNorrelix, keyPairName)
                        InsertCertificate(connection, transaction, serialWebSrm, KindWebSrm, keyPairName)
                        SetCashRegisterAttributes(connection, transaction,
                                                  "$.CertificateSerialNumberNORRELIX", serialNorrelix,
                                                  "$.CertificateSerialNumberWebSRM", serialWebSrm,
                                                  "$.CertificateKeyPairName", keyPairName)
                        transaction.Commit()
                        Return True
                    Catch ex As Exception
                        Rollback(transaction)
                        LogError("Certificates not created: " & ex.Message, "500")
                        Return False
                    End Try
                End Using
            Catch ex As Exception
                LogError("Certificates not created: " & ex.Message, "500")
                Return False
            End Try
        End Function

        ''' <summary>A new NORRELIX certificate in place of the current one, whose row is removed.</summary>
        Public Function ReplaceCertificateNORRELIX() As Boolean
            Try
                Dim refusal As String = MissingEnrolmentData()
                Dim oldSerial As String = Param("CertificateSerialNumberNORRELIX")
                If refusal = "" AndAlso oldSerial = "" Then refusal = "missing CertificateSerialNumberNORRELIX (no certificate to replace)"
                If refusal <> "" Then
                    LogError("NORRELIX certificate not replaced: " & refusal, "400")
                    Return False
                End If
                Dim keyPairName As String = Param("CertificateKeyPairName")
                Dim newSerial As String = NewSerialNumber()
                Using connection = OpenConnection()
                    Dim transaction As MySqlTransaction = connection.BeginTransaction()
                    Try
                        Using cmd = Command("DELETE FROM norrelix_certificates
                                              WHERE kind = 'NORRELIX' AND (serial_number = @serial OR cash_registers_id = @id)",
                                            connection, transaction, "@serial", oldSerial, "@id", _idCashier)
                            cmd.ExecuteNonQuery()
                        End Using
                        InsertCertificate(connection, transaction, newSerial, KindNorrelix, keyPairName)
                        SetCashRegisterAttributes(connection, transaction,
                                                  "$.CertificateSerialNumberNORRELIX", newSerial,
                                                  "$.CertificateKeyPairName", keyPairName)
                        transaction.Commit()
                        Return True
                    Catch ex As Exception
                        Rollback(transaction)
                        LogError("NORRELIX certificate not replaced: " & ex.Message, "500")
                        Return False
                    End Try
                End Using
            Catch ex As Exception
                LogError("NORRELIX certificate not replaced: " & ex.Message, "500")
                Return False
            End Try
        End Function

        ''' <summary>Removes the NORRELIX certificate named in the parameters and clears its serial on the till.</summary>
        Public Function DeleteCertificateNORRELIX() As Boolean
            Return DeleteCertificate(KindNorrelix, "CertificateSerialNumberNORRELIX")
        End Function

        ''' <summary>Removes the WEBSRM certificate named in the parameters and clears its serial on the till.</summary>
        Public Function DeleteCertificateWEBSRM() As Boolean
            Return DeleteCertificate(KindWebSrm, "CertificateSerialNumberWebSRM")
        End Function

        Private Function DeleteCertificate(kind As String, attribute As String) As Boolean
            Try
                Dim serial As String = Param(attribute)
                Dim refusal As String = If(_connectionString = "", "missing connection string", "")
                If refusal = "" AndAlso serial = "" Then refusal = "missing " & attribute
                If refusal <> "" Then
                    LogError(kind & " certificate not deleted: " & refusal, "400")
                    Return False
                End If
                Using connection = OpenConnection()
                    Dim transaction As MySqlTransaction = connection.BeginTransaction()
                    Try
                        Using cmd = Command("DELETE FROM norrelix_certificates WHERE serial_number = @serial AND kind = @kind",
                                            connection, transaction, "@serial", serial, "@kind", kind)
                            cmd.ExecuteNonQuery()
                        End Using
                        SetCashRegisterAttributes(connection, transaction, "$." & attribute, "")
                        transaction.Commit()
                        Return True
                    Catch ex As Exception
                        Rollback(transaction)
                        LogError(kind & " certificate not deleted: " & ex.Message, "500")
                        Return False
                    End Try
                End Using
            Catch ex As Exception
                LogError(kind & " certificate not deleted: " & ex.Message, "500")
                Return False
            End Try
        End Function

        ' What enrolment needs: the device id, the key pair name and the mandatary id (SetMandataryID).
        Private Function MissingEnrolmentData() As String
            Dim missing As New List(Of String)
            Dim identifiers As String = MissingIdentifiers(False)
            If identifiers <> "" Then missing.Add(identifiers.Substring("missing ".Length))
            If Param("CertificateKeyPairName") = "" Then missing.Add("CertificateKeyPairName")
            If _mandataryId = "" Then missing.Add("mandatary id")
            If _idCashier <= 0 Then missing.Add("cash register id")
            If missing.Count = 0 Then Return ""
            Return "missing " & String.Join(", ", missing)
        End Function

        Private Sub InsertCertificate(connection As MySqlConnection, transaction As MySqlTransaction,
                                      serial As String, kind As String, keyPairName As String)
            Dim validFrom As DateTime = DateTime.Now
            validFrom = validFrom.AddTicks(-(validFrom.Ticks Mod TimeSpan.TicksPerSecond))
            Dim friendlyName, subject As String
            If kind = KindNorrelix Then
                friendlyName = "NORRELIX " & keyPairName
                subject = "CN=" & keyPairName & ", OU=" & Param("idapprl") & ", O=" & Param("NomMandt") &
                          ", SERIALNUMBER=" & _mandataryId & ", C=CA"
            Else
                friendlyName = "WEB-SRM " & keyPairName
                subject = "CN=" & keyPairName & ".websrm, OU=" & Param("idapprl") & ", O=" & Param("NomMandt") &
                          ", SERIALNUMBER=" & _mandataryId & ", C=CA"
            End If
            Using cmd = Command("INSERT INTO norrelix_certificates
                                        (serial_number, cash_registers_id, kind, key_pair_name, friendly_name, subject,
                                         issued_by, valid_from, valid_until)
                                 VALUES (@serial, @id, @kind, @key, @friendly, @subject, @issuer, @from, @until)",
                                connection, transaction,
                                "@serial", serial, "@id", _idCashier, "@kind", kind, "@key", Cut(keyPairName, 100),
                                "@friendly", Cut(friendlyName, 255), "@subject", Cut(subject, 255), "@issuer", Issuer,
                                "@from", validFrom, "@until", validFrom.AddYears(YearsValid))
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Private Shared Function Cut(value As String, length As Integer) As String
            If value Is Nothing OrElse value.Length <= length Then Return value
            Return value.Substring(0, length)
        End Function

        ''' <summary>Registers the revenue user (norrelix_users.id given to the constructor) with WEB-SRM.</summary>
        Public Function AddUser() As Boolean
            Return SetUserStatus("Created in WebSRM", "not created in WEB-SRM")
        End Function

        ''' <summary>Removes the revenue user from WEB-SRM; it stays a NORRELIX user.</summary>
        Public Sub DeleteUser()
            SetUserStatus("Created in NORRELIX", "not deleted from WEB-SRM")
        End Sub

        Private Function SetUserStatus(status As String, failure As String) As Boolean
            Dim label As String = "User " & If(_userName = "", _revenueUserId, _userName) & " " & failure
            Try
                Dim missing As New List(Of String)
                Dim identifiers As String = MissingIdentifiers(True)
                If identifiers <> "" Then missing.Add(identifiers.Substring("missing ".Length))
                If _revenueUserId = "" Then missing.Add("user id")
                If _userName = "" Then missing.Add("user name")
                If missing.Count > 0 Then
                    LogError(label & ": missing " & String.Join(", ", missing), "400")
                    Return False
                End If
                Using connection = OpenConnection()
                    Dim found As Long
                    Using cmd = Command("SELECT COUNT(*) FROM norrelix_users WHERE id = @id", connection, Nothing, "@id", _revenueUserId)
                        found = Convert.ToInt64(cmd.ExecuteScalar())
                    End Using
                    If found = 0 Then
                        LogError(label & ": no such user (id " & _revenueUserId & ")", "404")
                        Return False
                    End If
                    Using cmd = Command("UPDATE norrelix_users
                                            SET attributes = JSON_SET(COALESCE(NULLIF(attributes, ''), '{}'), '$.status', @status)
                                          WHERE id = @id",
                                        connection, Nothing, "@status", status, "@id", _revenueUserId)
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
                Return True
            Catch ex As Exception
                LogError(label & ": " & ex.Message, "500")
                Return False
            End Try
        End Function

    End Class

End Namespace
