' Collects a first name, family name and phone number, and creates a contact through NORRELIX_CMS
' when OK is pressed. On success, the new contact is added to Principal's contact list and to its
' name and phone autocomplete sources, and the dialog returns OK. Cancel returns Cancel. Clicking
' a text box opens an on-screen keyboard.
Imports System.Linq
Imports DevComponents.DotNetBar.Keyboard

Public Class DiaCreatePersonas
    Public idpersona As Integer

    Private Sub ButtonX3_Click_1(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Private Sub ButtonX4_Click_1(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Only digits are counted, so parentheses, dashes and spaces do not make up the length.
        If PHONE.Text.Count(AddressOf Char.IsDigit) >= 10 Then
            Dim id As Integer
            ' The id returned here is stored as text on the new contact. Email starts empty and
            ' both face counts start at zero.
            id = NORRELIX_CMS.CreateContactCMS(LName.Text, FamilyName.Text, PHONE.Text)
            ' The dialog closes with OK only when a contact was created and added to the
            ' main screen's lists.
            If id > 0 Then
                Dim contact As Principal.Contacts
                contact.id = id.ToString
                contact.first_name = LName.Text
                contact.family_name = FamilyName.Text
                ' Only parentheses and dashes are removed, so "(555) 123-4567" is stored as "555
                ' 1234567".
                contact.phone = PHONE.Text.ToString.Replace("(", "").Replace(")", "").Replace("-", "")
                contact.email = ""
                contact.sadfaces = 0
                contact.happyfaces = 0
                Principal.NORRELIX_ContactsList.Add(contact)
                Principal.ContactNames.AutoCompleteCustomSource.Add(contact.first_name)
                Principal.ContactPhones.AutoCompleteCustomSource.Add(contact.phone)
                DialogResult = DialogResult.OK
                Close()
            Else
                ShowError("Contact not created")
            End If
        Else
            ShowError("Number Incompleted")
        End If
    End Sub

    ''' <summary>
    ''' The phone and family-name boxes turn touch input off before showing the keyboard. The
    ''' first-name box skips that step.
    ''' </summary>
    Private Sub PHONE_MouseClick(sender As Object, e As MouseEventArgs) Handles PHONE.MouseClick, FamilyName.MouseClick
        TouchKeyboard1.TouchEnabled = False
        TouchKeyboard1.ShowKeyboard(Me, TouchKeyboardStyle.OnScreenKeyboard)
    End Sub

    Private Sub TextBoxX1_MouseClick(sender As Object, e As MouseEventArgs) Handles LName.MouseClick
        TouchKeyboard1.ShowKeyboard(Me, TouchKeyboardStyle.OnScreenKeyboard)
    End Sub


    Private Sub DiaCreatePersonas_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' idpersona is set back to 0 each time the form loads.
        idpersona = 0
    End Sub
End Class
