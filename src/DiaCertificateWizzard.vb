' Manages the sales-recording certificates and the WebSRM users for the current mandatary, reading
' and writing most of its state through Principal. On load it copies identifiers into text boxes,
' lists certificates with CertificatesModule.FindCertificateDetails, and fills the user grid from
' a MySQL query over norrelix_users JSON attributes. Each certificate action builds a one-element
' list holding a dictionary of identifiers and mandatary fields and hands it to FO_Framework.Demo.
' It then refreshes in a fixed order: Principal.FillRevenuInfo, Principal.CheckCertificate,
' GetCertificatesInstalled, Principal.ShowStatusRevenue. The user actions first call
' DatabaseSql.GetRevenueUserInfoFromDB for the selected row, then build the same dictionary plus
' two operator keys and reload the user grid.
Imports Newtonsoft.Json
Imports System.Security.Cryptography.X509Certificates
''' <summary>
''' Settings screen for the sales-recording tax identifiers. The first tab shows read-only values
''' from Principal, the second lists the WebSRM and NORRELIX certificates, and the third lists the
''' mandatary's norrelix_users rows with create and delete actions against WebSRM.
''' </summary>
Public Class DiaCertificateWizzard

    ''' <summary>
    ''' Load empties the four detail labels first, so they stay empty when no WebSRM certificate is
    ''' found later. The three calls at the end fill the key text boxes, the certificate grid and
    ''' the user grid, in that order.
    ''' </summary>
    Private Sub HoldOn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CertiSubjectWEBSRM.Text = ""
        CertiValidFromWEBSRM.Text = ""
        CertiValiduntilWEBSRM.Text = ""
        CertiIssuebyWEBSRM.Text = ""
        ' The revenue_* text boxes and idapprl are only displayed here. No handler reads them
        ' back, because every request dictionary reads Principal directly. codauth comes from
        ' Principal.Mandatary; the other identifiers come from Principal.RevenuQuebecIdentifiers.
        revenue_codauth_text.Text = Principal.Mandatary.codauth
        revenue_idpartn_text.Text = Principal.RevenuQuebecIdentifiers.idpartn
        revenue_idsev_text.Text = Principal.RevenuQuebecIdentifiers.idsev
        revenue_idversi_text.Text = Principal.RevenuQuebecIdentifiers.idversi
        revenue_versi_text.Text = Principal.RevenuQuebecIdentifiers.versi
        revenue_versiparn_text.Text = Principal.RevenuQuebecIdentifiers.versiparn
        idapprl.Text = Principal.RevenuQuebecIdentifiers.idapprl

        GetMainInfo()
        GetCertificatesInstalled()
        LoadDataIntoUserDataGridView()
    End Sub
    Private Sub GetMainInfo()


        ' These two text boxes are the only editable inputs the create and replace handlers use.
        ' TextKeyPairName.Text is sent as CertificateKeyPairName and TextMandataryIdNumber.Text
        ' goes to SetMandataryID, so an edit made before clicking replaces the values loaded here.
        TextMandataryIdNumber.Text = Principal.Mandatary.identification_number.ToString()
        TextKeyPairName.Text = Principal.Mandatary.certificate_name.ToString()
    End Sub
    ''' <summary>
    ''' Called again after every create, replace and delete. The grid is cleared first so repeated
    ''' calls do not stack duplicate rows. It ends with at most two rows: WebSRM first, then NORRELIX.
    ''' </summary>
    Private Sub GetCertificatesInstalled()
        DataGridview1.Rows.Clear()
        ' The lookup key is the serial number stored in Principal. When FindCertificateDetails
        ' returns Nothing, no row is added and the labels keep their earlier text, which is empty
        ' after Load.
        Dim webSrmValue = CertificatesModule.FindCertificateDetails(Principal.RevenuQuebecIdentifiers.CertificateSerialNumberWebSRM)
        If webSrmValue IsNot Nothing Then
            CertiSubjectWEBSRM.Text = webSrmValue.FriendlyName & " " & webSrmValue.Subject
            ' Each row holds the serial number, the valid-until value, and the friendly name
            ' joined to the subject with one space. ShowCertificateDetails reads cell 0 back as
            ' its lookup key, so the serial number must stay in the first column.
            DataGridview1.Rows.Add(Principal.RevenuQuebecIdentifiers.CertificateSerialNumberWebSRM, webSrmValue.ValidUntil, webSrmValue.FriendlyName & " " & webSrmValue.Subject)
            CertiSubjectWEBSRM.Text = webSrmValue.FriendlyName & " " & webSrmValue.Subject
            CertiValidFromWEBSRM.Text = webSrmValue.ValidFrom
            CertiValiduntilWEBSRM.Text = webSrmValue.ValidUntil
            CertiIssuebyWEBSRM.Text = webSrmValue.Issueby
        End If
        ' The NORRELIX certificate only gets a grid row here. Its details reach the labels only
        ' when the user clicks its row.
        Dim NORRELIXValue = CertificatesModule.FindCertificateDetails(Principal.RevenuQuebecIdentifiers.CertificateSerialNumberNORRELIX)
        If NORRELIXValue IsNot Nothing Then
            DataGridview1.Rows.Add(Principal.RevenuQuebecIdentifiers.CertificateSerialNumberNORRELIX, NORRELIXValue.ValidUntil, NORRELIXValue.FriendlyName & " " & NORRELIXValue.Subject)
        End If

    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        ' DialogResult is set before Close, so a caller that opened the form with ShowDialog
        ' receives Cancel.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' This is wired to CellClick rather than CellContentClick, so clicking anywhere in a cell
    ''' refreshes the detail labels.
    ''' </summary>
    Private Sub DataGridview1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridview1.CellClick
        ShowCertificateDetails()
    End Sub
    Private Sub ShowCertificateDetails()
        ' CurrentRow is Nothing when neither certificate was found and the grid is empty.
        If DataGridview1.CurrentRow Is Nothing Then Exit Sub
        ' The lookup runs again from the serial number in cell 0 instead of reusing the object
        ' found while filling the grid. The labels therefore reflect what FindCertificateDetails
        ' returns at click time.
        Dim value As String = DataGridview1.CurrentRow.Cells(0).Value
        Dim item = CertificatesModule.FindCertificateDetails(value)
        ' When the lookup fails, the labels keep showing the previously selected certificate.
        If item IsNot Nothing Then
            CertiSubjectWEBSRM.Text = item.FriendlyName & " " & item.Subject
            CertiValidFromWEBSRM.Text = item.ValidFrom
            CertiValiduntilWEBSRM.Text = item.ValidUntil
            CertiIssuebyWEBSRM.Text = item.Issueby
        End If
    End Sub


    ''' <summary>
    ''' Deletes the NORRELIX certificate and then the WebSRM certificate. Each deletion is attempted only
    ''' when that serial number is non-empty, so one failing does not stop the other.
    ''' </summary>
    Private Sub ButtonX4_Click(sender As Object, e As EventArgs) Handles ButtonX4.Click

        ' Nothing is sent unless Codigos.YesNo returns True. Both stored serial numbers go into
        ' the dictionary, so Demo receives the certificates Principal currently records.
        If (Codigos.YesNo("Êtes-vous sûr de vouloir supprimer les certificats ?")) Then
            ' Demo receives the parameters as a List(Of Object) holding one dictionary. The same
            ' key names are built in every handler here; the user handlers add CurrentUserID and
            ' CurrentUserFullName.
            Dim RevenueQuebecParameters As New List(Of Object)
            Dim RevenueQuebecParameterTest As New Dictionary(Of String, Object)
            RevenueQuebecParameterTest("idapprl") = Principal.RevenuQuebecIdentifiers.idapprl
            RevenueQuebecParameterTest("idsev") = Principal.RevenuQuebecIdentifiers.idsev
            RevenueQuebecParameterTest("idversi") = Principal.RevenuQuebecIdentifiers.idversi
            RevenueQuebecParameterTest("idpartn") = Principal.RevenuQuebecIdentifiers.idpartn
            RevenueQuebecParameterTest("codauth") = Principal.Mandatary.codauth
            RevenueQuebecParameterTest("versi") = Principal.RevenuQuebecIdentifiers.versi
            RevenueQuebecParameterTest("versiparn") = Principal.RevenuQuebecIdentifiers.versiparn
            RevenueQuebecParameterTest("CertificateSerialNumberNORRELIX") = Principal.RevenuQuebecIdentifiers.CertificateSerialNumberNORRELIX
            RevenueQuebecParameterTest("CertificateSerialNumberWebSRM") = Principal.RevenuQuebecIdentifiers.CertificateSerialNumberWebSRM
            RevenueQuebecParameterTest("CertificateKeyPairName") = Principal.RevenuQuebecIdentifiers.CertificateKeyPairName
            ' UserName is read from Principal.CurrentRevenueUser at click time. This form's user
            ' handlers call GetRevenueUserInfoFromDB just before reading the same property.
            RevenueQuebecParameterTest("UserName") = Principal.CurrentRevenueUser.UserName
            ' noGSTUser and noQSTUser carry the mandatary's tps_number and tvq_number. The
            ' per-user GST and QST only reach Demo through the longer constructor used in the user
            ' handlers.
            RevenueQuebecParameterTest("noGSTUser") = Principal.Mandatary.tps_number
            RevenueQuebecParameterTest("noQSTUser") = Principal.Mandatary.tvq_number
            RevenueQuebecParameterTest("NoDossFO") = Principal.Mandatary.nodossfo
            RevenueQuebecParameterTest("NomMandt") = Principal.Mandatary.name
            RevenueQuebecParameterTest("DocNoCiviq") = Principal.Mandatary.civic_number

            RevenueQuebecParameterTest("DocNoApt") = Principal.Mandatary.apt
            RevenueQuebecParameterTest("DocCodePostal") = Principal.Mandatary.postal
            RevenueQuebecParameters.Add(RevenueQuebecParameterTest)

            ' This overload takes the cashier id as a string, then the parameter list, then
            ' Principal.Coneccion. The user handlers use another overload that puts the connection
            ' before the list.
            Dim Mydemo As FO_Framework.Demo = New FO_Framework.Demo(Principal.IdCashier.ToString(), RevenueQuebecParameters, Principal.Coneccion)
            ' VB string comparison treats Nothing as "", so an unset serial number also skips its
            ' deletion.
            If Principal.RevenuQuebecIdentifiers.CertificateSerialNumberNORRELIX <> "" Then
                ' A False result shows no message and writes no log entry, and the grid refresh
                ' below still runs.
                If Mydemo.DeleteCertificateNORRELIX Then
                    Codigos.ShowMensaje("Le certificat NORRELIX a été supprimé")
                    DatabaseSql.LOG_RECORD_NORRELIX("Le certificat NORRELIX a été supprimé", "DELETE CERTIFICATE", "")
                End If
            End If
            If Principal.RevenuQuebecIdentifiers.CertificateSerialNumberWebSRM <> "" Then
                If Mydemo.DeleteCertificateWEBSRM() Then
                    Codigos.ShowMensaje("Le certificat WEBSRM a été supprimé")
                    DatabaseSql.LOG_RECORD_NORRELIX("Le certificat WEBSRM a été supprimé.", "DELETE CERTIFICATE", "")
                    ' Only the WebSRM deletion clears the detail labels, because at load those
                    ' labels show the WebSRM certificate and not the NORRELIX one.
                    CertiSubjectWEBSRM.Text = ""
                    CertiValidFromWEBSRM.Text = ""
                    CertiValiduntilWEBSRM.Text = ""
                    CertiIssuebyWEBSRM.Text = ""

                End If
            End If


            ' GetCertificatesInstalled reads the serial numbers from
            ' Principal.RevenuQuebecIdentifiers. It runs after FillRevenuInfo and CheckCertificate
            ' so the grid lists whatever those two leave there; ShowStatusRevenue comes last.
            Principal.FillRevenuInfo()
            Principal.CheckCertificate()
            GetCertificatesInstalled()
            Principal.ShowStatusRevenue()

        End If
    End Sub

    Private Sub ButtonX3_Click(sender As Object, e As EventArgs) Handles ButtonX3.Click

        ' This creates a fresh pair of certificates and runs only when Codigos.YesNo returns True.
        If (Codigos.YesNo("Êtes-vous sûr de vouloir créer de nouveaux certificats ?")) Then


            ' Both text boxes are compared only with "", so a value made of spaces passes. The
            ' plain And evaluates both sides, which is harmless here because both are string
            ' comparisons.
            If TextKeyPairName.Text <> "" And TextMandataryIdNumber.Text <> "" Then
                Dim RevenueQuebecParameters As New List(Of Object)
                Dim RevenueQuebecParameterTest As New Dictionary(Of String, Object)
                RevenueQuebecParameterTest("idapprl") = Principal.RevenuQuebecIdentifiers.idapprl
                RevenueQuebecParameterTest("idsev") = Principal.RevenuQuebecIdentifiers.idsev
                RevenueQuebecParameterTest("idversi") = Principal.RevenuQuebecIdentifiers.idversi
                RevenueQuebecParameterTest("idpartn") = Principal.RevenuQuebecIdentifiers.idpartn
                RevenueQuebecParameterTest("codauth") = Principal.Mandatary.codauth
                RevenueQuebecParameterTest("versi") = Principal.RevenuQuebecIdentifiers.versi
                RevenueQuebecParameterTest("versiparn") = Principal.RevenuQuebecIdentifiers.versiparn
                ' Both serial numbers are sent empty for a new creation, whereas the delete and
                ' replace handlers send the stored ones.
                RevenueQuebecParameterTest("CertificateSerialNumberNORRELIX") = ""
                RevenueQuebecParameterTest("CertificateSerialNumberWebSRM") = ""
                ' The key pair name comes from the text box, not from
                ' Principal.RevenuQuebecIdentifiers.CertificateKeyPairName as in delete.
                RevenueQuebecParameterTest("CertificateKeyPairName") = TextKeyPairName.Text
                RevenueQuebecParameterTest("UserName") = Principal.CurrentRevenueUser.UserName
                RevenueQuebecParameterTest("noGSTUser") = Principal.Mandatary.tps_number
                RevenueQuebecParameterTest("noQSTUser") = Principal.Mandatary.tvq_number
                RevenueQuebecParameterTest("NoDossFO") = Principal.Mandatary.nodossfo
                RevenueQuebecParameterTest("NomMandt") = Principal.Mandatary.name
                RevenueQuebecParameterTest("DocNoCiviq") = Principal.Mandatary.civic_number
                RevenueQuebecParameterTest("DocNoApt") = Principal.Mandatary.apt
                RevenueQuebecParameterTest("DocCodePostal") = Principal.Mandatary.postal
                RevenueQuebecParameters.Add(RevenueQuebecParameterTest)
                Dim Mydemo As FO_Framework.Demo = New FO_Framework.Demo(Principal.IdCashier.ToString(), RevenueQuebecParameters, Principal.Coneccion)

                ' SetMandataryID receives the text box value before DemoGetCertificates runs; the
                ' replace handler uses the same order.
                Mydemo.SetMandataryID(TextMandataryIdNumber.Text)
                If (Mydemo.DemoGetCertificates) Then
                    Codigos.ShowMensaje("Les certificats NORRELIX ont été créés.")
                    DatabaseSql.LOG_RECORD_NORRELIX("Les certificats NORRELIX ont été créés.", "CREATE CERTIFICATE", "")
                    ' RevenueQuebecValid is set to True only on success. On failure it keeps its
                    ' previous value, and RevenueQuebec.WebSRMErrorChecktoShow runs instead of the
                    ' DiaPopUp that the replace handler opens.
                    Principal.RevenueQuebecValid = True
                Else
                    RevenueQuebec.WebSRMErrorChecktoShow()


                End If
                ' The refresh sequence runs after both success and failure, so the grid always
                ' reflects Principal after the attempt.
                Principal.FillRevenuInfo()
                Principal.CheckCertificate()
                GetCertificatesInstalled()
                Principal.ShowStatusRevenue()
            Else
                ' The Demo object is never built when either field is empty.
                Codigos.ShowMensaje("KeyPairName ne peut pas être vide, MandataryID ne peut pas être vide.")

            End If
        End If
    End Sub

#Region "Users"
    ''' <summary>
    ''' Lists the norrelix_users rows whose JSON attributes belong to the current mandatary. The column
    ''' order comes from the SELECT aliases: 0 id, 1 Utilisateur, 2 GST, 3 QST, 4 Address, 5 Status.
    ''' The create and delete handlers read index 0 and index 1, and ShowButtonsUsers reads index 5,
    ''' so reordering the SELECT breaks all three.
    ''' </summary>
    Private Sub LoadDataIntoUserDataGridView()
        ' The mandatary id is appended as text to the WHERE clause. Each displayed column is read
        ' from the JSON attributes, so a row missing a key gets NULL in that column rather than
        ' being dropped.
        Dim query As String = "
        SELECT 
                norrelix_users.id as id, 
                JSON_UNQUOTE(JSON_EXTRACT(norrelix_users.attributes, '$.username')) AS Utilisateur,
                JSON_UNQUOTE(JSON_EXTRACT(norrelix_users.attributes, '$.gst')) AS GST,
                JSON_UNQUOTE(JSON_EXTRACT(norrelix_users.attributes, '$.qst')) AS QST,
                JSON_UNQUOTE(JSON_EXTRACT(norrelix_users.attributes, '$.address')) AS Address,
                JSON_UNQUOTE(JSON_EXTRACT(norrelix_users.attributes, '$.status')) AS Status
           FROM norrelix_users 
          WHERE JSON_UNQUOTE(JSON_EXTRACT(norrelix_users.attributes, '$.mandataries_id')) = " + Principal.Mandatary.id.ToString()

        ' Each result row is a string dictionary. The DataTable below is built from these
        ' dictionaries instead of binding them directly, so the grid gets named columns.
        Dim results As List(Of Dictionary(Of String, String)) = DataBase.GetStringFromQuery(query)
        Dim dataTable As New DataTable()

        ' Suponiendo que todas las filas tendrán las mismas claves
        If results.Count > 0 Then
            ' Columns come only from the first row's keys. A later row with a key the first lacks
            ' would make row(key) throw, while a missing key just leaves that cell empty.
            For Each key As String In results(0).Keys
                dataTable.Columns.Add(key)
            Next

            For Each dictionary As Dictionary(Of String, String) In results
                Dim row As DataRow = dataTable.NewRow()
                For Each key As String In dictionary.Keys
                    row(key) = dictionary(key)
                Next
                dataTable.Rows.Add(row)
            Next
        End If

        ' Ahora que tienes el DataTable, puedes asociarlo al DataGridView
        DataGridView2.DataSource = dataTable

        ' 4. Eliminar la fila vacía
        ' Suponiendo que la última fila es la vacía, puedes removerla así:
        DataGridView2.AllowUserToAddRows = False

        ' Widths are set only when all six aliased columns arrived; the indexes match the SELECT
        ' order.
        If DataGridView2.Columns.Count >= 6 Then
            DataGridView2.Columns(0).Width = 100
            DataGridView2.Columns(1).Width = 200
            DataGridView2.Columns(2).Width = 200
            DataGridView2.Columns(3).Width = 200
            DataGridView2.Columns(4).Width = 400
            DataGridView2.Columns(5).Width = 200
        End If
        ' Every reload selects row 0 and recomputes the buttons for it, so after a create or
        ' delete the selection returns to the first user.
        If (DataGridView2.Rows.Count > 0) Then
            DataGridView2.CurrentCell = DataGridView2.Rows(0).Cells(0)
            DataGridView2.Rows(0).Selected = True
            ShowButtonsUsers()
        End If
    End Sub

    Private Sub ButtonX8_Click(sender As Object, e As EventArgs) Handles ButtonCreateUSerX8.Click


        ' Four nested guards require a current row whose id cell is neither Nothing nor empty
        ' before asking for confirmation.
        If DataGridView2.Rows.Count > 0 Then
            If DataGridView2.CurrentRow IsNot Nothing Then

                If DataGridView2.CurrentRow.Cells(0).Value IsNot Nothing Then
                    ' Obtener el valor de la columna "id" de la fila seleccionada
                    If DataGridView2.CurrentRow.Cells(0).Value.ToString() <> "" Then
                        If Codigos.YesNo("Êtes - vous sûr de vouloir créer l'utilisateur depuis WEB-SRM ?") Then
                            ' The name is read before CreateUserWEBSRM because that call reloads
                            ' the grid and moves CurrentRow to row 0. Read afterwards, it could
                            ' name a different user.
                            Dim selectedUserName As String = CStr(DataGridView2.CurrentRow.Cells(1).Value)
                            Dim result As Boolean = CreateUserWEBSRM(DataGridView2.CurrentRow.Cells(0).Value.ToString())
                            If result Then
                                ' GetLabel receives a label key plus the user name as its
                                ' argument; success and failure use different keys.
                                Codigos.ShowMensaje(DataBase.GetLabel("msg_UserCreatedOnWEBSRM", {selectedUserName}))
                            Else
                                Codigos.ShowMensaje(DataBase.GetLabel("mgb_CreatingUserOnWEBSRM_errors", {selectedUserName}))
                            End If
                            ' The popup opens after either outcome, with WEBSRMERRORSacknowledged
                            ' set to "All" before ShowDialog.
                            Dim _DiaPopUp As New DiaPopUp()
                            _DiaPopUp.WEBSRMERRORSacknowledged = "All"
                            _DiaPopUp.ShowDialog()
                        End If
                    End If


                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends one norrelix_users row to WebSRM and returns the result of AddUser. It reloads the user
    ''' grid before returning, which resets the current row to the first row.
    ''' </summary>
    Private Function CreateUserWEBSRM(userid As String) As Boolean
        ' Both the function name and result start at False. The final Return sends result, so the
        ' outcome comes only from AddUser.
        CreateUserWEBSRM = False
        Dim result As Boolean = False

        ' This call comes first because the log line, the dictionary and the Demo constructor
        ' below all read Principal.CurrentRevenueUser.
        DatabaseSql.GetRevenueUserInfoFromDB(userid)
        DatabaseSql.LOG_RECORD_NORRELIX("USER " + Principal.CurrentRevenueUser.UserName + " Creation user to WEBSRM Started", "", "")
        Dim RevenueQuebecParameters As New List(Of Object)
        Dim RevenueQuebecParameterTest As New Dictionary(Of String, Object)
        RevenueQuebecParameterTest("idapprl") = Principal.RevenuQuebecIdentifiers.idapprl
        RevenueQuebecParameterTest("idsev") = Principal.RevenuQuebecIdentifiers.idsev
        RevenueQuebecParameterTest("idversi") = Principal.RevenuQuebecIdentifiers.idversi
        RevenueQuebecParameterTest("idpartn") = Principal.RevenuQuebecIdentifiers.idpartn
        RevenueQuebecParameterTest("codauth") = Principal.Mandatary.codauth
        RevenueQuebecParameterTest("versi") = Principal.RevenuQuebecIdentifiers.versi
        RevenueQuebecParameterTest("versiparn") = Principal.RevenuQuebecIdentifiers.versiparn
        RevenueQuebecParameterTest("CertificateSerialNumberNORRELIX") = Principal.RevenuQuebecIdentifiers.CertificateSerialNumberNORRELIX
        RevenueQuebecParameterTest("CertificateSerialNumberWebSRM") = Principal.RevenuQuebecIdentifiers.CertificateSerialNumberWebSRM
        RevenueQuebecParameterTest("CertificateKeyPairName") = Principal.RevenuQuebecIdentifiers.CertificateKeyPairName
        RevenueQuebecParameterTest("UserName") = Principal.CurrentRevenueUser.UserName
        RevenueQuebecParameterTest("noGSTUser") = Principal.Mandatary.tps_number
        RevenueQuebecParameterTest("noQSTUser") = Principal.Mandatary.tvq_number
        RevenueQuebecParameterTest("NoDossFO") = Principal.Mandatary.nodossfo
        RevenueQuebecParameterTest("NomMandt") = Principal.Mandatary.name
        RevenueQuebecParameterTest("DocNoCiviq") = Principal.Mandatary.civic_number
        RevenueQuebecParameterTest("DocNoApt") = Principal.Mandatary.apt
        RevenueQuebecParameterTest("DocCodePostal") = Principal.Mandatary.postal
        ' These two keys describe Principal.CurrentUser, the signed-in operator, which is separate
        ' from the revenue user being created.
        RevenueQuebecParameterTest("CurrentUserID") = Principal.CurrentUser.id
        RevenueQuebecParameterTest("CurrentUserFullName") = Principal.CurrentUser.full_name
        RevenueQuebecParameters.Add(RevenueQuebecParameterTest)
        ' This overload takes IdCashier, the revenue user's id as a string, its name, GST and QST,
        ' then the connection, then the parameter list.
        Dim Mydemo As FO_Framework.Demo = New FO_Framework.Demo(Principal.IdCashier, Principal.CurrentRevenueUser.id.ToString, Principal.CurrentRevenueUser.UserName, Principal.CurrentRevenueUser.GST, Principal.CurrentRevenueUser.QST, Principal.Coneccion, RevenueQuebecParameters)
        result = Mydemo.AddUser()
        DatabaseSql.LOG_RECORD_NORRELIX("USER " + Principal.CurrentRevenueUser.UserName + "Creation user to WEBSRM Started", "", "")
        ' The reload happens before returning, and ShowStatusRevenue runs after it.
        LoadDataIntoUserDataGridView()
        Principal.ShowStatusRevenue()
        Return result
    End Function

    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        ' Clicking any user row recomputes which of the create and delete buttons is visible.
        ShowButtonsUsers()
    End Sub
    Private Sub ShowButtonsUsers()
        If DataGridView2.CurrentRow Is Nothing Then Exit Sub
        ' Cell 5 is the Status alias, compared with exact strings. Only "Created in WebSRM" shows
        ' Delete; "Created in NORRELIX", an empty status or any other text shows Create and hides
        ' Delete.
        If DataGridView2.CurrentRow.Cells(5).Value = "Created in NORRELIX" Then
            ButtonCreateUSerX8.Visible = True
            ButtonDeleteUSerX5.Visible = False
        ElseIf DataGridView2.CurrentRow.Cells(5).Value = "Created in WebSRM" Then
            ButtonCreateUSerX8.Visible = False
            ButtonDeleteUSerX5.Visible = True
        Else
            ButtonCreateUSerX8.Visible = True
            ButtonDeleteUSerX5.Visible = False
        End If
    End Sub

    Private Sub ButtonDeleteUSerX5_Click(sender As Object, e As EventArgs) Handles ButtonDeleteUSerX5.Click

        ' These are the same guards as the create handler: a current row whose id cell is neither
        ' Nothing nor empty.
        If DataGridView2.Rows.Count > 0 Then
            If DataGridView2.CurrentRow IsNot Nothing Then

                If DataGridView2.CurrentRow.Cells(0).Value IsNot Nothing Then
                    ' Obtener el valor de la columna "id" de la fila seleccionada
                    If DataGridView2.CurrentRow.Cells(0).Value.ToString() <> "" Then
                        If Codigos.YesNo("Êtes-vous sûr de vouloir supprimer l'utilisateur de WEB-SRM ?") Then
                            ' DeleteUserWEBSRM returns no result, so no success or failure message
                            ' is shown. The popup opens in every case once the user confirms.
                            DeleteUserWEBSRM(DataGridView2.CurrentRow.Cells(0).Value.ToString())
                            Dim _DiaPopUp As New DiaPopUp()
                            _DiaPopUp.WEBSRMERRORSacknowledged = "All"
                            _DiaPopUp.ShowDialog()
                        End If
                    End If


                End If
            End If
        End If


    End Sub

    Private Sub DeleteUserWEBSRM(userid As String)
        ' As in CreateUserWEBSRM, the selected user is loaded first because everything below reads
        ' Principal.CurrentRevenueUser.
        DatabaseSql.GetRevenueUserInfoFromDB(userid)
        Dim RevenueQuebecParameters As New List(Of Object)
        Dim RevenueQuebecParameterTest As New Dictionary(Of String, Object)
        RevenueQuebecParameterTest("idapprl") = Principal.RevenuQuebecIdentifiers.idapprl
        RevenueQuebecParameterTest("idsev") = Principal.RevenuQuebecIdentifiers.idsev
        RevenueQuebecParameterTest("idversi") = Principal.RevenuQuebecIdentifiers.idversi
        RevenueQuebecParameterTest("idpartn") = Principal.RevenuQuebecIdentifiers.idpartn
        RevenueQuebecParameterTest("codauth") = Principal.Mandatary.codauth
        RevenueQuebecParameterTest("versi") = Principal.RevenuQuebecIdentifiers.versi
        RevenueQuebecParameterTest("versiparn") = Principal.RevenuQuebecIdentifiers.versiparn
        RevenueQuebecParameterTest("CertificateSerialNumberNORRELIX") = Principal.RevenuQuebecIdentifiers.CertificateSerialNumberNORRELIX
        RevenueQuebecParameterTest("CertificateSerialNumberWebSRM") = Principal.RevenuQuebecIdentifiers.CertificateSerialNumberWebSRM
        RevenueQuebecParameterTest("CertificateKeyPairName") = Principal.RevenuQuebecIdentifiers.CertificateKeyPairName
        RevenueQuebecParameterTest("UserName") = Principal.CurrentRevenueUser.UserName
        RevenueQuebecParameterTest("noGSTUser") = Principal.Mandatary.tps_number
        RevenueQuebecParameterTest("noQSTUser") = Principal.Mandatary.tvq_number
        RevenueQuebecParameterTest("NoDossFO") = Principal.Mandatary.nodossfo
        RevenueQuebecParameterTest("NomMandt") = Principal.Mandatary.name
        RevenueQuebecParameterTest("DocNoCiviq") = Principal.Mandatary.civic_number
        RevenueQuebecParameterTest("DocNoApt") = Principal.Mandatary.apt
        RevenueQuebecParameterTest("DocCodePostal") = Principal.Mandatary.postal
        RevenueQuebecParameterTest("CurrentUserID") = Principal.CurrentUser.id
        RevenueQuebecParameterTest("CurrentUserFullName") = Principal.CurrentUser.full_name
        RevenueQuebecParameters.Add(RevenueQuebecParameterTest)
        ' The "Started" entry is written before Demo is built, and the "COMPLETED" entry after
        ' DeleteUser returns, whatever happened inside it.
        DatabaseSql.LOG_RECORD_NORRELIX("USER " + Principal.CurrentRevenueUser.UserName + " Deletion from WEBSRM Started", "", "")
        Dim Mydemo As FO_Framework.Demo = New FO_Framework.Demo(Principal.IdCashier, Principal.CurrentRevenueUser.id.ToString, Principal.CurrentRevenueUser.UserName, Principal.CurrentRevenueUser.GST, Principal.CurrentRevenueUser.QST, Principal.Coneccion, RevenueQuebecParameters)
        ' DeleteUser is called as a statement, so nothing here depends on how it went.
        Mydemo.DeleteUser()
        DatabaseSql.LOG_RECORD_NORRELIX("USER " + Principal.CurrentRevenueUser.UserName + " Deletion from WEBSRM COMPLETED", "", "")
        ' Unlike create, the status is refreshed before the user grid reloads. The reload selects
        ' row 0 and resets the buttons.
        Principal.ShowStatusRevenue()

        LoadDataIntoUserDataGridView()
    End Sub
#End Region


    ''' <summary>
    ''' Replace uses the same confirmation, validation and key set as create. It sends the stored
    ''' serial numbers and calls ReplaceCertificateNORRELIX instead of DemoGetCertificates.
    ''' </summary>
    Private Sub ButtonX5_Click(sender As Object, e As EventArgs) Handles ButtonX5.Click


        If (Codigos.YesNo("Êtes-vous sûr de vouloir créer de nouveaux certificats ?")) Then


            If TextKeyPairName.Text <> "" And TextMandataryIdNumber.Text <> "" Then
                Dim RevenueQuebecParameters As New List(Of Object)
                Dim RevenueQuebecParameterTest As New Dictionary(Of String, Object)
                RevenueQuebecParameterTest("idapprl") = Principal.RevenuQuebecIdentifiers.idapprl
                RevenueQuebecParameterTest("idsev") = Principal.RevenuQuebecIdentifiers.idsev
                RevenueQuebecParameterTest("idversi") = Principal.RevenuQuebecIdentifiers.idversi
                RevenueQuebecParameterTest("idpartn") = Principal.RevenuQuebecIdentifiers.idpartn
                RevenueQuebecParameterTest("codauth") = Principal.Mandatary.codauth
                RevenueQuebecParameterTest("versi") = Principal.RevenuQuebecIdentifiers.versi
                RevenueQuebecParameterTest("versiparn") = Principal.RevenuQuebecIdentifiers.versiparn
                ' Unlike create, the current serial numbers are sent alongside the key pair name
                ' typed in the text box.
                RevenueQuebecParameterTest("CertificateSerialNumberNORRELIX") = Principal.RevenuQuebecIdentifiers.CertificateSerialNumberNORRELIX
                RevenueQuebecParameterTest("CertificateSerialNumberWebSRM") = Principal.RevenuQuebecIdentifiers.CertificateSerialNumberWebSRM
                RevenueQuebecParameterTest("CertificateKeyPairName") = TextKeyPairName.Text
                RevenueQuebecParameterTest("UserName") = Principal.CurrentRevenueUser.UserName
                RevenueQuebecParameterTest("noGSTUser") = Principal.Mandatary.tps_number
                RevenueQuebecParameterTest("noQSTUser") = Principal.Mandatary.tvq_number
                RevenueQuebecParameterTest("NoDossFO") = Principal.Mandatary.nodossfo
                RevenueQuebecParameterTest("DocNoCiviq") = Principal.Mandatary.civic_number
                RevenueQuebecParameterTest("DocNoApt") = Principal.Mandatary.apt
                RevenueQuebecParameterTest("NomMandt") = Principal.Mandatary.name
                RevenueQuebecParameterTest("DocCodePostal") = Principal.Mandatary.postal
                RevenueQuebecParameters.Add(RevenueQuebecParameterTest)
                Dim Mydemo As FO_Framework.Demo = New FO_Framework.Demo(Principal.IdCashier.ToString(), RevenueQuebecParameters, Principal.Coneccion)
                ' As in create, the mandatary id from the text box is set before the replace
                ' request runs.
                Mydemo.SetMandataryID(TextMandataryIdNumber.Text)
                If (Mydemo.ReplaceCertificateNORRELIX) Then
                    Codigos.ShowMensaje("Les certificats NORRELIX ont été créés.")
                    DatabaseSql.LOG_RECORD_NORRELIX("Les certificats NORRELIX ont été créés.", "REPLACE CERTIFICATE", "")
                    Principal.RevenueQuebecValid = True
                Else
                    ' On failure this handler shows its own message, logs under "REPLACE
                    ' CERTIFICATE" and opens DiaPopUp with "All", rather than calling
                    ' WebSRMErrorChecktoShow.
                    Codigos.ShowMensaje("Les certificats NORRELIX ont été pas créés.")
                    DatabaseSql.LOG_RECORD_NORRELIX("Les certificats NORRELIX ont été pas créés.", "REPLACE CERTIFICATE", "")
                    Dim _DiaPopUp As New DiaPopUp()
                    _DiaPopUp.WEBSRMERRORSacknowledged = "All"
                    _DiaPopUp.ShowDialog()
                End If
                ' The same four-step refresh as create and delete runs after either outcome.
                Principal.FillRevenuInfo()
                Principal.CheckCertificate()
                GetCertificatesInstalled()
                Principal.ShowStatusRevenue()
            Else
                Codigos.ShowMensaje("KeyPairName ne peut pas être vide, MandataryID ne peut pas être vide.")

            End If
        End If
    End Sub
End Class
