Imports System.IO
Imports MySql.Data.MySqlClient

''' <summary>
''' The program's main window and the holder of its state: the connection, the logged-in user,
''' the cashier's settings read by machine name, the tax-authority identity, and the arrays the
''' sell screen shares with its dialogs.
''' </summary>
Partial Public Class Principal

    ''' <summary>
    ''' Product record. In RefrescarCalulos, a line whose quantity is below FED_NoTaxableFrom or
    ''' QC_NoTaxableFrom is flagged "F" or "P" and stays in that tax's base; otherwise its amount is
    ''' taken out of it. Imagen, Label and PriceLabel are controls, so copies of one record share
    ''' the same control instances.
    ''' </summary>
    Structure StructureProducts
        Dim IDProduct As Integer
        Dim ProductName As String
        Dim Price As Double
        Dim Idcate As Integer
        Dim IsFather As String
        Dim Father As Integer
        Dim QC_NoTaxableFrom As Integer
        Dim FED_NoTaxableFrom As Integer
        Dim Starthour As Double
        Dim FinishHour As Double
        Dim VariableCost As String
        Dim VariableCostSign As String
        Dim combo_categories As String
        Dim compare_at_price As Double
        Dim Extra_For_Items As Boolean
        Dim sku As String
        Dim Refundable As Boolean
        Dim Taxindicator As String
        Dim PictureMostrada As String
        Dim Imagen As PictureBox
        Dim Label As TextBox
        Dim PriceLabel As TextBox
    End Structure

    ''' <summary>
    ''' One discount entry of ArregloDescuentos. RefrescarCalulos matches idproduct against the
    ''' line's product, charges Quantity units at the unit price plus Precio, and counts Porcentaje
    ''' of the unit price per unit as the discount shown.
    ''' </summary>
    Structure Descuentos
        Dim idproduct As Integer
        Dim Quantity As Double
        Dim Porcentaje As Double
        Dim Precio As Decimal
        Dim Description As String
        Dim IdCate As Integer
    End Structure

    Structure Etiquetas
        Dim label As String
        Dim desc As String
    End Structure

    Structure Contacts
        Dim id As String
        Dim first_name As String
        Dim family_name As String
        Dim phone As String
        Dim email As String
        Dim sadfaces As Integer
        Dim happyfaces As Integer
    End Structure

    Public Class Journal
        Public id As Integer
        Public cash_registers_id As String
        Public bills_id As Integer
        Public activity As String
        Public log As String
        Public training_mode As String
        Public created_by As String
        Public updated_by As String
        Public created_at As String
        Public updated_at As String
        Public trans_date As String
    End Class

    ''' <summary>
    ''' Wraps a Journal record with its own id; JournalList holds a list of these.
    ''' </summary>
    Public Class JournalEntry
        Public id As Integer
        Public Journal As Journal
    End Class

    Public Class UserInfo
        ''' <summary>
        ''' b14_Click passes full_name and id of CurrentUser to the sell screen, and Login shows
        ''' full_name.
        ''' </summary>
        Public id, access_token, email, first_name, family_name, full_name, picture, RevenuQuebecUserid, RevenuQuebecUserName As String
    End Class

    Public Class RevenueUserInfo
        ''' <summary>
        ''' The fields are strings, so a missing or null attribute reads as "" rather than failing.
        ''' </summary>
        Public id, Mandatary_id, UserName, GST, QST, Address, Apt, CivicNumber, City, Postal, Province, Country, Status As String
    End Class

    Public Class MandataryInfo
        ''' <summary>
        ''' Filled by FillRevenuInfo from the JSON attributes of the mandatary row named by the
        ''' register's mandataries_id.
        ''' </summary>
        Public id, identification_number, certificate_name, codauth, name, nodossfo, tps_number, tvq_number, civic_number, apt, postal As String
    End Class

    Public Class RevenuQuebecInfo
        ''' <summary>
        ''' Filled by FillRevenuInfo from the JSON attributes of this cash register's row;
        ''' CheckCertificate looks up the certificate by CertificateSerialNumberWebSRM.
        ''' </summary>
        Public idapprl, idsev, idversi, idpartn, versi, versiparn, CertificateSerialNumberNORRELIX, CertificateSerialNumberWebSRM, CertificateKeyPairName As String
    End Class

    ''' <summary>
    ''' Connection string for the database; ReadAttributes opens it here, the sell screen receives a
    ''' copy in b14_Click, and INSERT_POS_TEMP_PRODUCTS reads it through Principal.
    ''' </summary>
    Public Coneccion As String
    ''' <summary>
    ''' Kept beside the executable, because Application.StartupPath is that program's folder.
    ''' </summary>
    Public ConfigConexionFile As String = Path.Combine(Application.StartupPath, "ConfigConexion.txt")

    Public CurrentUser As New UserInfo
    Public CurrentRevenueUser As New RevenueUserInfo
    Public Mandatary As New MandataryInfo
    Public RevenuQuebecIdentifiers As New RevenuQuebecInfo
    ''' <summary>
    ''' Set by CheckCertificate: False only when no certificate is found; an expiring one still
    ''' counts as True.
    ''' </summary>
    Public RevenueQuebecValid As Boolean

    ''' <summary>
    ''' Looked up by this computer's name; it is the id in the register query of FillRevenuInfo and
    ''' the idcashier column written to POS_TEMP.
    ''' </summary>
    Public IdCashier As Integer
    Public idbranch As Integer
    ''' <summary>
    ''' Re-read from ObtenerPIDActualCajaAbierta at load, before the sell screen opens and after the
    ''' cashier is opened or closed, so it follows the cashier's current state.
    ''' </summary>
    Public PID As Integer
    Public GOAL As Double
    Public Idioma As String
    ''' <summary>
    ''' Filled through Val, which reads only up to the first character it cannot parse and treats
    ''' only a dot as decimal point; for example "9,975" gives 9 and an empty value gives 0.
    ''' </summary>
    Public PercentageTPS As Decimal
    Public PercentageTVQ As Decimal
    Public PrinterName As String
    Public printer_font As String
    Public logo_print As Boolean
    Public logo_print_width As Integer
    Public logo_print_height As Integer
    Public logo_print_x_position As Integer
    Public logo_print_y_position As Integer
    Public ReceiptsQrPath As String
    Public BackOfficeURL As String
    Public MY_CMS_URL As String
    Public My_WebStore As String
    Public PhotoFilePathNorreLix As String
    Public FileSoundEcommers As String
    Public AutoPrintReceipAfterSell As Boolean
    Public AutoBlockScreen As Boolean
    Public AutoBlockScreenInterval As Integer
    Public Mev_Web_Enabled As Boolean
    Public NORRELIX_TestMode As Boolean
    ''' <summary>
    ''' These two are set together in LoadSettings; GenerarOrder passes the string form to
    ''' NORRELIX_CREATE_ORDER.
    ''' </summary>
    Public NORRELIX_TrainingMode As Boolean = False
    Public NORRELIX_TrainingMode_string As String = "No"
    Public NORRELIX_TIME_ZONE As String
    Public WEBSRM_TIME_ZONE As String
    Public NORRELIX_NEXT_CASE As String
    Public NORRELIX_PAYMENT_INFO As String = ""
    Public NORRELIX_PAYMENT_INFO_ID As String = ""
    ''' <summary>
    ''' Only IDProduct is filled, by LoadSettings; -1 means no product matched the sku parameter.
    ''' </summary>
    Public NORRELIX_SHIPMENT_PRODUCT As StructureProducts

    ''' <summary>
    ''' A new PrFormSell is created each time b14_Click opens the sell screen.
    ''' </summary>
    Public FormaVender As PrFormSell
    Public Transsaction_Open As Boolean
    ''' <summary>
    ''' RefrescarCalulos shows the hold label and enables hold deletion when this is non-empty;
    ''' Nothing and "" are treated alike there.
    ''' </summary>
    Public ACTUALHOLDON As String
    Public HOldOnCreationDate As String
    Public ContadorHoldOn As Integer
    Public Purchase_ref_modifying As Integer
    Public Purchase_ref_modifying_PAYMENT_TYPE As Boolean
    Public Purchase_ref_modifying_TYPE_PAYMENT As String
    ''' <summary>
    ''' Bounds 1000 give indexes 0 to 1000. RefrescarCalulos reads entries 1 to
    ''' ContadorArregloDescuentos, so index 0 is not read by it and the counter may not pass 1000.
    ''' </summary>
    Public ArregloDescuentos(1000) As Descuentos
    Public ContadorArregloDescuentos As Integer
    Public ListOFLabels As New List(Of Etiquetas)
    Public JournalList As New List(Of JournalEntry)
    Public NORRELIX_ContactsList As New List(Of Contacts)

    Public Total100, Total050, Total020, Total010, Total005, Total002, Total001, Total0025, Total0010, Total0005, Total0001 As Integer

    Private Sub Principal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A missing connection file, or one whose server does not answer, opens the set-up dialog,
        ' which tests and writes the file; the file is then read back into Coneccion.
        ReadConfigConexionFile()
        ' OrElse means ProbarConeccion is only tried once the file exists, and only a result of
        ' "1" ends the loop.
        Do While Not File.Exists(ConfigConexionFile) OrElse ProbarConeccion() <> "1"
            Dim setup As New DiaSetUp
            Dim result = setup.ShowDialog()
            setup.Dispose()
            ' Cancelling set-up closes the main window, and Return keeps LoadSettings from running
            ' without a working connection.
            If result <> DialogResult.OK Then
                Close()
                Return
            End If
            ReadConfigConexionFile()
        Loop
        ' Settings come only after the loop, because every lookup in LoadSettings needs Coneccion.
        LoadSettings()
        ShowLoggedOut()
    End Sub

    ''' <summary>
    ''' Reads the cashier row of this machine, the named parameters, the labels, the time zones and
    ''' the tax-authority identity.
    ''' </summary>
    Public Sub LoadSettings()
        ' Each cashier lookup is keyed by this computer's name, so the machine must have its own
        ' row.
        Dim machine As String = Environment.MachineName
        IdCashier = GetcashierIDCashier(machine)
        idbranch = GetcashierIDSUCURSAL(machine)
        PrinterName = GetCashierPrinterName(machine)
        FileSoundEcommers = GetFileSoundEcommers(machine)
        Dim logoPath As String = GetCashierCompanyLogoPath(machine)
        ' The logo is loaded only for a non-empty path to an existing file; Image.FromFile keeps
        ' that file locked while the image is in use.
        If logoPath <> "" AndAlso File.Exists(logoPath) Then LogoCompania.Image = Image.FromFile(logoPath)

        Idioma = NORRELIX_GET_PARAMTER("Idioma")
        PercentageTPS = Val(NORRELIX_GET_PARAMTER("PercentageTPS"))
        PercentageTVQ = Val(NORRELIX_GET_PARAMTER("PercentageTVQ"))
        BackOfficeURL = NORRELIX_GET_PARAMTER("BackOfficeURL")
        MY_CMS_URL = NORRELIX_GET_PARAMTER("MY_CMS_URL")
        My_WebStore = NORRELIX_GET_PARAMTER("My_WebStore")
        PhotoFilePathNorreLix = NORRELIX_GET_PARAMTER("PhotoFilePathNorreLix")
        ReceiptsQrPath = NORRELIX_GET_PARAMTER("ReceiptsQrPath")
        printer_font = NORRELIX_GET_PARAMTER("printer_font")
        ' Yes/No parameters compare exactly with "Yes", so "yes", "YES" or an empty value give
        ' False.
        logo_print = NORRELIX_GET_PARAMTER("logo_print") = "Yes"
        logo_print_width = Val(NORRELIX_GET_PARAMTER("logo_print_width"))
        logo_print_height = Val(NORRELIX_GET_PARAMTER("logo_print_height"))
        logo_print_x_position = Val(NORRELIX_GET_PARAMTER("logo_print_x_position"))
        logo_print_y_position = Val(NORRELIX_GET_PARAMTER("logo_print_y_position"))
        AutoBlockScreen = NORRELIX_GET_PARAMTER("AutoBlockScreen") = "Yes"
        AutoBlockScreenInterval = Val(NORRELIX_GET_PARAMTER("AutoBlockScreenInterval"))
        AutoPrintReceipAfterSell = NORRELIX_GET_PARAMTER("AutoPrintReceipAfterSell") = "Yes"
        Mev_Web_Enabled = NORRELIX_GET_PARAMTER("Mev_Web_Enabled") = "Yes"
        NORRELIX_TestMode = NORRELIX_GET_PARAMTER("NORRELIX_TestMode") = "Yes"
        NORRELIX_TrainingMode = NORRELIX_GET_PARAMTER("TrainingMode") = "Yes"
        NORRELIX_TrainingMode_string = If(NORRELIX_TrainingMode, "Yes", "No")

        ' The shipping line of a web order is the product whose sku the parameter names.
        NORRELIX_SHIPMENT_PRODUCT.IDProduct = -1
        Dim shipment As Integer = BuscarIndiceSKU(NORRELIX_GET_PARAMTER("SHIPMENT_PRODUCT_SKU"))
        ' Only a positive result of BuscarIndiceSKU is stored as IDProduct; 0 or less leaves -1.
        If shipment > 0 Then NORRELIX_SHIPMENT_PRODUCT.IDProduct = shipment

        LlenarListaEtiquetas()
        GetQuebecTimeZone()
        ' These calls depend on IdCashier from above, and CheckCertificate needs the serial number
        ' that FillRevenuInfo loads, so this order must stay.
        PID = ObtenerPIDActualCajaAbierta(IdCashier)
        GOAL = ObtenerGoal(IdCashier)
        FillRevenuInfo()
        CheckCertificate()
    End Sub

    ''' <summary>
    ''' Loads the tax-authority identifiers of this cash register and its mandatary.
    ''' </summary>
    Public Sub FillRevenuInfo()
        ' The attributes column holds JSON; a missing key in it gives "" through Attribute, and a
        ' missing mandataries_id is then passed as "" to the second query.
        Dim register As Dictionary(Of String, Object) = ReadAttributes("SELECT attributes FROM norrelix_cash_registers WHERE id = @id", IdCashier)
        With RevenuQuebecIdentifiers
            .idapprl = Attribute(register, "idapprl")
            .idsev = Attribute(register, "idsev")
            .idversi = Attribute(register, "idversi")
            .idpartn = Attribute(register, "idpartn")
            .versi = Attribute(register, "versi")
            .versiparn = Attribute(register, "versiparn")
            .CertificateSerialNumberNORRELIX = Attribute(register, "CertificateSerialNumberNORRELIX")
            .CertificateSerialNumberWebSRM = Attribute(register, "CertificateSerialNumberWebSRM")
            .CertificateKeyPairName = Attribute(register, "CertificateKeyPairName")
        End With
        Dim mandataryId As String = Attribute(register, "mandataries_id")
        Dim row As Dictionary(Of String, Object) = ReadAttributes("SELECT attributes FROM norrelix_mandataries WHERE id = @id", mandataryId)
        With Mandatary
            .id = mandataryId
            .identification_number = Attribute(row, "identification_number")
            .certificate_name = Attribute(row, "certificate_name")
            .codauth = Attribute(row, "codauth")
            .name = Attribute(row, "name")
            .nodossfo = Attribute(row, "nodossfo")
            .tps_number = Attribute(row, "tps_number")
            .tvq_number = Attribute(row, "tvq_number")
            .civic_number = Attribute(row, "civic_number")
            .apt = Attribute(row, "apt")
            .postal = Attribute(row, "postal")
        End With
    End Sub

    ''' <summary>
    ''' Returns the JSON of the single value the query selects as a dictionary. A failed query is
    ''' logged and not thrown, and no row or an empty value gives an empty dictionary, so callers
    ''' read "" for every key. Invalid JSON makes DeserializeObject throw, outside the Try.
    ''' </summary>
    Private Function ReadAttributes(sql As String, id As Object) As Dictionary(Of String, Object)
        Dim json As String = Nothing
        Using cn As New MySqlConnection(Coneccion), cmd As New MySqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@id", id)
            Try
                cn.Open()
                json = Convert.ToString(cmd.ExecuteScalar())
            Catch ex As Exception
                LOG_RECORD_NORRELIX("Error: " & ex.Message & sql, "Principal", "ReadAttributes")
            End Try
        End Using
        If String.IsNullOrEmpty(json) Then Return New Dictionary(Of String, Object)
        Return Newtonsoft.Json.JsonConvert.DeserializeObject(Of Dictionary(Of String, Object))(json)
    End Function

    ''' <summary>
    ''' Missing keys and null values give ""; other values go through ToString, so a JSON number 12,
    ''' deserialized as Long, reads "12".
    ''' </summary>
    Private Function Attribute(values As Dictionary(Of String, Object), key As String) As String
        If values.ContainsKey(key) AndAlso values(key) IsNot Nothing Then Return values(key).ToString
        Return ""
    End Function

    ''' <summary>
    ''' Warns when the WEB-SRM certificate is missing or expires within three months.
    ''' </summary>
    Public Sub CheckCertificate()
        Dim details = CertificatesModule.FindCertificateDetails(RevenuQuebecIdentifiers.CertificateSerialNumberWebSRM)
        If details Is Nothing Then
            RevenueQuebecValid = False
            StatusRevenue.Text = GetLabel("msg_no_certificate", Nothing)
        ElseIf CertificateIsAboutToExpireFromNow(details.ValidUntil.ToString, 3) Then
            RevenueQuebecValid = True
            StatusRevenue.Text = GetLabel("msg_certificate_expires", Nothing) & " " & details.ValidUntil.ToString
        Else
            RevenueQuebecValid = True
            StatusRevenue.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Shows how many sales are still to be reported to the tax authority.
    ''' </summary>
    Public Sub ShowStatusRevenue()
        Dim pending As Integer = RevenueQuebec.GetPurchasesNotSentRevenueQuebecCount()
        PendingRevenue.Text = If(pending > 0, GetLabel("pending_transs_rq", Nothing) & ": " & pending, "")
    End Sub

    ''' <summary>
    ''' Appends an empty row, whatever the grid's columns, for the caller to fill.
    ''' </summary>
    Public Sub FilaVacia(DataGridView1 As DataGridView)
        ' PrFormSell has its own FilaVacia that adds six given values; this one takes each
        ' column's default cell values.
        DataGridView1.Rows.Add()
    End Sub

    ''' <summary>
    ''' Checks the user id and password with the back office; an expired password asks for a new
    ''' one first. A good login loads the user and the linked tax-authority user and is logged.
    ''' </summary>
    Public Function Login(userId As String, password As String) As Boolean
        ' The login record and the panel switch happen only after CheckUser succeeds.
        If Not CheckUser(userId, password) Then Return False
        LOG_RECORD_NORRELIX_USERS_LOGGEDIN()
        LabelUser.Text = CurrentUser.full_name
        PanelLogin.Visible = False
        PanelMenu.Visible = True
        ShowStatusRevenue()
        Return True
    End Function

    ''' <summary>
    ''' The check shared by the login and the unlock screen: the password through the back office,
    ''' an expired password changed first, then the user becomes CurrentUser.
    ''' </summary>
    Public Function CheckUser(userId As String, password As String) As Boolean
        ' IsNumeric runs first and OrElse skips CheckLogin for a non-numeric id; both failures
        ' show the same message.
        If Not IsNumeric(userId) OrElse Not CheckLogin(userId, password) Then
            ShowError(GetLabel("msg_wrong_password", Nothing))
            Return False
        End If
        ' A cancelled or failed password change returns False before GetUserInfoFromDB, so
        ' CurrentUser is not replaced.
        If CheckExpired(userId) Then
            Dim change As New DiaPasswordChange
            change.UserName = userId
            Dim result = change.ShowDialog()
            change.Dispose()
            If result <> DialogResult.OK OrElse Not ChangePassword(userId, change.NewPassword) Then Return False
        End If
        Return GetUserInfoFromDB(userId)
    End Function

    Private Sub ShowLoggedOut()
        LabelUser.Text = ""
        PasswordText.Text = ""
        PanelLogin.Visible = True
        PanelMenu.Visible = False
    End Sub

    Private Sub ButtonLogin_Click(sender As Object, e As EventArgs) Handles ButtonLogin.Click
        ' The password box is cleared whether or not the login succeeded.
        Login(UserIdText.Text, PasswordText.Text)
        PasswordText.Text = ""
    End Sub

    Private Sub PasswordText_KeyPress(sender As Object, e As KeyPressEventArgs) Handles PasswordText.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then ButtonLogin.PerformClick()
    End Sub

    ''' <summary>
    ''' Opens the sell screen; the window comes back when the sell screen closes.
    ''' </summary>
    Private Sub b14_Click(sender As Object, e As EventArgs) Handles b14.Click
        ' PID is refreshed before the open-cashier check, so the sell screen receives the current
        ' one.
        PID = ObtenerPIDActualCajaAbierta(IdCashier)
        If CajaAbierta(IdCashier) <> 1 Then
            ShowError(GetLabel("msg_cashier_closed", Nothing))
            Return
        End If
        GOAL = ObtenerGoal(IdCashier)
        ' Disabling b14 keeps a second sell screen from being opened while this one exists.
        b14.Enabled = False
        FormaVender = New PrFormSell
        ' These values are set before Show, so they are in place when the form's Load event runs.
        FormaVender.Coneccion = Coneccion
        FormaVender.PID = PID
        FormaVender.Usuario = CurrentUser.full_name
        FormaVender.CodUsuario = CurrentUser.id
        Hide()
        FormaVender.Show()
    End Sub

    Private Sub ButtonOpenCashier_Click(sender As Object, e As EventArgs) Handles ButtonOpenCashier.Click
        If CajaAbierta(IdCashier) = 1 Then
            ShowError(GetLabel("msg_cashier_already_open", Nothing))
            Return
        End If
        Dim open As New DiaOpenCashiers
        open.CODUSUARIO = CurrentUser.id
        open.Usuario = CurrentUser.full_name
        open.ShowDialog()
        open.Dispose()
        ' PID and GOAL are re-read whatever the dialog returned, since the dialog may have opened
        ' the cashier.
        PID = ObtenerPIDActualCajaAbierta(IdCashier)
        GOAL = ObtenerGoal(IdCashier)
    End Sub

    Private Sub ButtonCloseCashier_Click(sender As Object, e As EventArgs) Handles ButtonCloseCashier.Click
        PID = ObtenerPIDActualCajaAbierta(IdCashier)
        If CajaAbierta(IdCashier) <> 1 Then
            ShowError(GetLabel("msg_cashier_closed", Nothing))
            Return
        End If
        Dim close As New DiaCerrarCaja
        ' The cashier is closed only when the dialog returns OK, with the amount and comment it
        ' collected.
        If close.ShowDialog() = DialogResult.OK Then
            CerrarCajaActual(IdCashier, CurrentUser.id, close.CashPerdido, close.UserComentario)
            PID = ObtenerPIDActualCajaAbierta(IdCashier)
        End If
        close.Dispose()
    End Sub

    Private Sub ButtonLogout_Click(sender As Object, e As EventArgs) Handles ButtonLogout.Click
        ' The logout record is written while CurrentUser still holds the user, before the panels
        ' reset.
        LOG_RECORD_NORRELIX_USERS_LOGGEDOUT()
        ShowLoggedOut()
    End Sub

    Private Sub ButtonExit_Click(sender As Object, e As EventArgs) Handles ButtonExit.Click
        Close()
    End Sub

End Class
