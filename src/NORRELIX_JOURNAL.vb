Imports Newtonsoft.Json


Module NORRELIX_JOURNAL

    ' 1. Función para agregar un nuevo elemento a la pila
    Public Sub AddJournalEntry(entryId As Integer, newJournal As Principal.Journal)
        Dim existingEntry = Principal.JournalList.FirstOrDefault(Function(e) e.id = entryId)

        Dim newEntry As New Principal.JournalEntry With {
            .id = entryId,
            .Journal = newJournal
        }
        ' Several entries may share one id. That id groups all activity of one sale for the later
        ' JSON output, save and removal.
        Principal.JournalList.Add(newEntry)
    End Sub

    ' 2. Función para obtener el siguiente ID utilizando 'id' de Principal.JournalEntry
    Public Function GetJournalNextAvailableId() As Integer
        If Principal.JournalList.Count = 0 Then
            Return 1
        Else
            Dim existingIds As List(Of Integer) = Principal.JournalList.Select(Function(e) e.id).ToList()
            Dim newId As Integer = 1
            ' Returns the lowest positive id not in use, so gaps are reused. For example, ids 1, 2
            ' and 4 give 3.
            While existingIds.Contains(newId)
                newId += 1
            End While
            Return newId
        End If
    End Function

    Public Function CreateJournal(activity As String, log As String) As Principal.Journal
        Dim nowString As String = DateTime.Now.ToString("yyyy-MM-dd HH:mm.ss")
        Dim newJournal As New Principal.Journal With {
            .id = 0,
            .cash_registers_id = Principal.IdCashier.ToString(),
            .bills_id = 0,
            .activity = activity,
            .log = log,
            .training_mode = Principal.NORRELIX_TrainingMode_string,
            .created_by = Principal.CurrentUser.full_name,
            .updated_by = Principal.CurrentUser.full_name,
            .created_at = nowString,
            .updated_at = nowString,
            .trans_date = nowString
        }
        Return newJournal
    End Function


    ' 3. Función para borrar un elemento de la pila
    Public Sub RemoveJournalEntry(entryId As Integer)
        Dim entriesToRemove = Principal.JournalList.Where(Function(e) e.id = entryId).ToList()
        If entriesToRemove.Any() Then
            For Each entryToRemove In entriesToRemove
                Principal.JournalList.Remove(entryToRemove)
            Next
        Else
            Console.WriteLine("Entry with ID " & entryId & " not found.")
        End If
    End Sub

    ' 4. Función que regresa un string JSON con todos los elementos coincidentes por ID
    Public Function GetJournalsJsonByEntryId(entryId As Integer) As String
        ' Filtrar los elementos con el ID coincidente
        Dim entriesToSerialize As List(Of Principal.JournalEntry) = Principal.JournalList.Where(Function(e) e.id = entryId).ToList()

        ' Verificar si se encontraron elementos
        If entriesToSerialize.Any() Then
            ' Configurar opciones de serialización (elementos ordenados y más bonitos)
            Dim settings As New JsonSerializerSettings() With {
                .Formatting = Formatting.Indented,
                .ContractResolver = New Serialization.CamelCasePropertyNamesContractResolver(),
                .NullValueHandling = NullValueHandling.Ignore  ' Ignorar propiedades con valores nulos
            }

            ' Convertir la lista de elementos a un string JSON
            Dim jsonString As String = JsonConvert.SerializeObject(entriesToSerialize, settings)

            Return jsonString
        Else
            Return "{}"
        End If
    End Function


    ' 5. Función que crea un journal y lo agrega a la pila con el entryId dado
    Public Function CreateJournalEntry(entryId As Integer, activity As String, log As String)
        AddJournalEntry(entryId, CreateJournal(activity, log))
    End Function

    ' 6. Nueva función para actualizar el idPurchase de todos los elementos con entryId dado
    Public Sub UpdateAllJournalIdPurchaseById(entryId As Integer, newIdPurchase As String)
        For Each existingEntry In Principal.JournalList
            If existingEntry.id = entryId Then
                ' newIdPurchase must hold an integer's text. Anything else makes CInt throw
                ' partway through the loop.
                existingEntry.Journal.bills_id = CInt(newIdPurchase)
            End If
        Next
    End Sub

    '8. guardar en base de datos 
    Public Sub SaveJournalToDATABASE(jsonString As String)
        ' "{}" is the marker GetJournalsJsonByEntryId returns when no entry matches the ID, so
        ' there is nothing to store.
        If jsonString = "{}" Then
            Exit Sub
        End If

        ' The input is camelCase JSON. Newtonsoft matches property names without regard to case
        ' when deserializing, so it maps back onto JournalEntry.
        Dim listParsed As List(Of Principal.JournalEntry) = JsonConvert.DeserializeObject(Of List(Of Principal.JournalEntry))(jsonString)

        For Each JE In listParsed
            ' Default settings here, so each Journal is sent with its declared property names and
            ' with null values included.
            Dim JEparsed As String = JsonConvert.SerializeObject(JE.Journal)
            Save(JEparsed)
        Next

    End Sub

    Private saveHadErrors As Boolean = False

    Private Sub Save(jsonString As String)
        Dim isErrors As Boolean = False

        Dim SSQL As String = " CALL NORRELIX_CREATE_ORDER_JOURNAL_SAVE(
                                @P_JSON
                            );"

        Dim _mySqlConnection = New MySql.Data.MySqlClient.MySqlConnection()
        _mySqlConnection.ConnectionString = Principal.Coneccion
        Dim _mySqlCommand = New MySql.Data.MySqlClient.MySqlCommand(SSQL, _mySqlConnection)

        Try
            _mySqlConnection.Open()
            ' The JSON goes in as a single bound parameter, so the procedure receives it as one
            ' value.
            _mySqlCommand.Parameters.AddWithValue("@P_JSON", jsonString)

            Dim _mySqlDataReader As MySql.Data.MySqlClient.MySqlDataReader = _mySqlCommand.ExecuteReader()

        Catch ex As Exception
            isErrors = True
            saveHadErrors = True
            MessageBox.Show("Error: " + ex.Message)
            LOG_RECORD_NORRELIX("FATAL Error: " + SSQL + " " + GetParametersJson(_mySqlCommand) + ex.Message, "NORRELIX_MODULE", System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try

        If _mySqlConnection.State = ConnectionState.Open Then
            _mySqlConnection.Close()
            _mySqlConnection.Dispose()
        End If

    End Sub


    'Guardar en base de datos
    Public Function SaveJournalToDB(P_ID As Integer, P_IDPURCHASE As Integer) As Boolean
        Dim isErrors As Boolean = False

        ' Set bills_id before serializing so the saved JSON carries the purchase ID. Entries are
        ' removed only after the save step runs.
        UpdateAllJournalIdPurchaseById(P_ID, P_IDPURCHASE)
        Dim jsonString As String = GetJournalsJsonByEntryId(P_ID)
        saveHadErrors = False
        SaveJournalToDATABASE(jsonString)
        ' Save catches and reports its own errors without throwing and records them in
        ' saveHadErrors, so the entries are removed only when the insert succeeded.
        isErrors = saveHadErrors
        If Not isErrors Then
            RemoveJournalEntry(P_ID)
        End If

        Return isErrors
    End Function

    'Limpiar la pila
    Public Sub ClearJournal()
        Principal.JournalList.Clear()
    End Sub

End Module
