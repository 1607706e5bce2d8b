' Lets the user look up a contact from the in-memory list `Principal.NORRELIX_ContactsList` and
' return it to the caller. Typing in the `PHONE` or `LName` box, or pressing their buttons,
' refills `DataGrid_Personas` with matching contacts. Clicking a row copies its id, names and
' phone into the public fields and shows its face counts. The caller reads those fields after
' `ShowDialog` returns OK. The phone and name filters never combine: each search clears the grid
' and shows only its own matches.
Imports System.Text.RegularExpressions

Public Class DiaFindPersonas
    ''' <summary>
    ''' Query text for the selected person's orders, newest delivery first, rebuilt on every row
    ''' click.
    ''' </summary>
    Public SQL As String
    ''' <summary>
    ''' Id of the selected row; zero leaves OK disabled.
    ''' </summary>
    Public VIdPersona As Double
    Public VFirstName As String
    Public VFamilyName As String
    Public VPHONE As String
    Private Sub ButtonX3_Click_1(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ButtonX4_Click_1(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Reads cells 0 to 3 of the current row, matching the column order the search handlers
        ' create.
        VIdPersona = DataGrid_Personas.Rows(DataGrid_Personas.CurrentRow.Index).Cells(0).Value
        VFirstName = DataGrid_Personas.Rows(DataGrid_Personas.CurrentRow.Index).Cells(1).Value
        VFamilyName = DataGrid_Personas.Rows(DataGrid_Personas.CurrentRow.Index).Cells(2).Value
        VPHONE = DataGrid_Personas.Rows(DataGrid_Personas.CurrentRow.Index).Cells(3).Value

        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub PHONE_MouseClick(sender As Object, e As MouseEventArgs) Handles PHONE.MouseClick
        TouchKeyboard1.TouchEnabled = True
        TouchKeyboard1.ShowKeyboard(Me, DevComponents.DotNetBar.Keyboard.TouchKeyboardStyle.Floating)
    End Sub

    ''' <summary>
    ''' Shows the current row's counts on the two face buttons: happy faces from cell 6, sad faces
    ''' from cell 5.
    ''' </summary>
    Private Sub LlenarFaces()
        ButtonHappyFace.Text = DataGrid_Personas.Rows(DataGrid_Personas.CurrentRow.Index).Cells(6).Value 'HappyFaces

        Dim _Sad As Integer = DataGrid_Personas.Rows(DataGrid_Personas.CurrentRow.Index).Cells(5).Value

        ' Any sad face turns the button red. For example, 2 gives a red button reading "2", while
        ' 0 gives a transparent one reading "0".
        If _Sad > 0 Then
            ButtonSadFace.BackColor = Color.Red
        Else
            ButtonSadFace.BackColor = Color.Transparent
        End If

        ButtonSadFace.Text = _Sad     'SadFaces
    End Sub

    ''' <summary>
    ''' The contacts are loaded first, so the `Principal` autocomplete sources are filled before
    ''' they are shared with the two search boxes.
    ''' </summary>
    Private Sub DiaPersonas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NORRELIX_CMS.LoadContactsFromCMS()

        LName.AutoCompleteCustomSource = Principal.ContactNames.AutoCompleteCustomSource
        PHONE.AutoCompleteCustomSource = Principal.ContactPhones.AutoCompleteCustomSource
    End Sub

    ''' <summary>
    ''' Wired to both click events so a click anywhere in a cell selects the row, not only a click
    ''' on its content.
    ''' </summary>
    Private Sub DataGrid_Personas_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid_Personas.CellContentClick, DataGrid_Personas.CellClick

        If DataGrid_Personas.CurrentRow Is Nothing Then Exit Sub

        SQL = "select * from pos_orders where person_id  =  " & DataGrid_Personas.Rows(DataGrid_Personas.CurrentRow.Index).Cells(0).Value & " order by datedelivery desc"
        VIdPersona = DataGrid_Personas.Rows(DataGrid_Personas.CurrentRow.Index).Cells(0).Value
        VFirstName = DataGrid_Personas.Rows(DataGrid_Personas.CurrentRow.Index).Cells(1).Value
        VFamilyName = DataGrid_Personas.Rows(DataGrid_Personas.CurrentRow.Index).Cells(2).Value
        VPHONE = DataGrid_Personas.Rows(DataGrid_Personas.CurrentRow.Index).Cells(3).Value

        LlenarFaces()

        ' OK starts disabled in the designer and is enabled only after a row with a nonzero id is
        ' clicked. Each search disables it again.
        If VIdPersona <> 0 Then OK_Button.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens the create dialog and, if a contact is saved, searches for it so the new entry appears
    ''' in the grid.
    ''' </summary>
    Private Sub ButtonX3_Click(sender As Object, e As EventArgs) Handles ButtonX3.Click

        ' A form shown with `ShowDialog` is not disposed on close, which is why `dia.Dispose()`
        ' runs after its text boxes are read.
        Dim dia As New DiaCreatePersonas()
        If dia.ShowDialog = DialogResult.OK Then
            Button2_Click(sender, e)
            ' Setting these texts fires their `TextChanged` searches. The phone search runs first
            ' and the name search replaces its results.
            PHONE.Text = dia.PHONE.Text
            LName.Text = dia.LName.Text
            ' Called explicitly because `TextChanged` does not fire when `LName` already holds the
            ' same text.
            ButtonX1_Click(sender, e)
        End If

        dia.Dispose()


    End Sub
    ''' <summary>
    ''' This also handles PHONE.TextChanged, so the search reruns on every edit.
    ''' </summary>
    Private Sub ButtonX4_Click(sender As Object, e As EventArgs) Handles ButtonX4.Click, PHONE.TextChanged

        ' While the user types, the on-screen keyboard stays open; only the button hides it.
        If sender IsNot PHONE Then TouchKeyboard1.HideKeyboard()
        OK_Button.Enabled = False
        ' Keeps only digits, so "(555) 12" becomes "55512". Stored phones are stripped the same
        ' way, so "555-123-4567" matches. An empty box matches every contact.
        Dim br As String = Regex.Replace(PHONE.Text.Trim, "[^\d]", "")

        Dim resultados = From _ResultadoBusqueda As Principal.Contacts In Principal.NORRELIX_ContactsList
                         Where Regex.Replace(_ResultadoBusqueda.phone, "[^\d]", "").Contains(br)
                         Order By _ResultadoBusqueda.first_name
                         Select _ResultadoBusqueda


        ' The query is run once into a list before the grid is cleared and refilled.
        Dim results As List(Of Principal.Contacts) = resultados.ToList()

        ' Columns are created once, by whichever search runs first. Their order 0 to 6 is what the
        ' row-click, OK and face handlers index by.
        If DataGrid_Personas.Columns.Count = 0 Then
            With DataGrid_Personas.Columns
                .Add("id", "ID") ' 0
                .Add("first_name", "First Name") '1
                .Add("family_name", "Family Name") '2
                .Add("phone", "Phone") '3
                .Add("email", "Email") '4
                .Add("sadfaces", "Sad Faces") '5
                .Add("happyfaces", "Happy Faces") '6
            End With
        End If

        ' Previous results are removed, so the grid shows only this search's matches.
        DataGrid_Personas.Rows.Clear()

        For Each _resultado_ In results
            ' Names and email are shown in upper case; the phone is shown as stored.
            DataGrid_Personas.Rows.Add(_resultado_.id, _resultado_.first_name.ToUpper, _resultado_.family_name.ToUpper, _resultado_.phone, _resultado_.email.ToUpper, _resultado_.sadfaces, _resultado_.happyfaces)
        Next
        ' Fixed widths replace auto-sizing after every refill.
        If DataGrid_Personas.Columns.Count > 1 Then
            DataGrid_Personas.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            DataGrid_Personas.Columns(1).Width = 300
            DataGrid_Personas.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            DataGrid_Personas.Columns(2).Width = 300
            DataGrid_Personas.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            DataGrid_Personas.Columns(3).Width = 200
            DataGrid_Personas.Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            DataGrid_Personas.Columns(4).Width = 350
            DataGrid_Personas.Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            DataGrid_Personas.Columns(5).Width = 150
            DataGrid_Personas.Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            DataGrid_Personas.Columns(6).Width = 150
        End If
    End Sub

    ''' <summary>
    ''' Name search, also run on every `LName` edit. It matches against `first_name` only.
    ''' </summary>
    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click, LName.TextChanged

        If sender IsNot LName Then TouchKeyboard1.HideKeyboard()
        OK_Button.Enabled = False
        ' Both sides are upper-cased, so "ana" matches "Ana" and "ANA". An empty box lists every
        ' contact, sorted by first name.
        Dim b As String = LName.Text.Trim.ToUpper

        Dim resultados = From _ResultadoBusqueda As Principal.Contacts In Principal.NORRELIX_ContactsList
                         Where _ResultadoBusqueda.first_name.ToUpper.Contains(b)
                         Order By _ResultadoBusqueda.first_name
                         Select _ResultadoBusqueda


        Dim results As List(Of Principal.Contacts) = resultados.ToList()

        If DataGrid_Personas.Columns.Count = 0 Then
            With DataGrid_Personas.Columns
                .Add("id", "ID") ' 0
                .Add("first_name", "First Name") '1
                .Add("family_name", "Family Name") '2
                .Add("phone", "Phone") '3
                .Add("email", "Email") '4
                .Add("sadfaces", "Sad Faces") '5
                .Add("happyfaces", "Happy Faces") '6
            End With
        End If

        DataGrid_Personas.Rows.Clear()

        For Each _resultado_ In results
            DataGrid_Personas.Rows.Add(_resultado_.id, _resultado_.first_name.ToUpper, _resultado_.family_name.ToUpper, _resultado_.phone, _resultado_.email.ToUpper, _resultado_.sadfaces, _resultado_.happyfaces)
        Next
        If DataGrid_Personas.Columns.Count > 1 Then
            DataGrid_Personas.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            DataGrid_Personas.Columns(1).Width = 300
            DataGrid_Personas.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            DataGrid_Personas.Columns(2).Width = 300
            DataGrid_Personas.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            DataGrid_Personas.Columns(3).Width = 200
            DataGrid_Personas.Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            DataGrid_Personas.Columns(4).Width = 350
            DataGrid_Personas.Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            DataGrid_Personas.Columns(5).Width = 150
            DataGrid_Personas.Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            DataGrid_Personas.Columns(6).Width = 150
        End If
    End Sub

    Private Sub LName_MouseClick(sender As Object, e As MouseEventArgs) Handles LName.MouseClick
        TouchKeyboard1.TouchEnabled = True
        TouchKeyboard1.ShowKeyboard(Me, DevComponents.DotNetBar.Keyboard.TouchKeyboardStyle.Floating)
    End Sub

    ''' <summary>
    ''' Has no `Handles` clause; it runs only when `ButtonX3_Click` calls it after a contact is
    ''' created.
    ''' </summary>
    Private Async Sub Button2_Click(sender As Object, e As EventArgs)

        Dim _listOrders As New List(Of NORRELIX_CMS.NORRELIX_Order)

    End Sub

End Class
