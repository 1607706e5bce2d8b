' Counts a cash drawer by denomination and records the result for the current cashier. Eleven
' boxes hold counts of notes and coins worth 100, 50, 20, 10, 5, 2, 1, 0.25, 0.10, 0.05 and 0.01.
' actualizar turns those counts into a total and compares it with DatabaseSql.TotalCurrentCash for
' Principal.IdCashier and Principal.PID. On load the boxes show the Principal totals and are
' locked; Button2 unlocks and zeroes them for a fresh count, and clicking a box asks for a whole
' number. SaveCalculator writes the counts to Principal and to the database and sets Salvado,
' which ButtonX4 checks before it closes the dialog with OK.
Imports MySql.Data.MySqlClient
Imports System.Data
Imports SEV_Demo
Public Class DiaCalcDrawer
    Private da As MySqlDataAdapter
    Private cb As MySqlCommandBuilder
    Private ds As DataSet
    Private cmd As MySqlCommand
    Private SQl As String
    ''' <summary>
    ''' Set by the caller before the form loads, because Load reads it once to decide whether Diff
    ''' and Label17 are shown.
    ''' </summary>
    Public CerrarCaja As Boolean = False
    ''' <summary>
    ''' True only after a confirmed save. actualizar and Habilitar clear it, so any recount after a
    ''' save must be saved again before ButtonX4 will close with OK.
    ''' </summary>
    Public Salvado As Boolean = False
    ''' <summary>
    ''' Multiplies each box by its face value and adds the products. For example, 3 in TextBox1 and
    ''' 2 in TextBox8 give 3*100 + 2*0.25 = 300.5. Val reads only the leading numeric part of the
    ''' text and gives 0 for text that does not start with a number.
    ''' </summary>
    Private Sub actualizar()
        Salvado = False
        Dim Counting As Double
        ' Counting starts at the Double default of 0, so the first += adds to zero.
        Counting += Val(TextBox1.Text) * 100
        Counting += Val(TextBox2.Text) * 50
        Counting += Val(TextBox3.Text) * 20
        Counting += Val(TextBox4.Text) * 10
        Counting += Val(TextBox5.Text) * 5
        Counting += Val(TextBox6.Text) * 2
        Counting += Val(TextBox7.Text) * 1
        Counting += Val(TextBox8.Text) * 0.25
        Counting += Val(TextBox9.Text) * 0.1
        Counting += Val(TextBox10.Text) * 0.05
        Counting += Val(TextBox11.Text) * 0.01
        TotalLAbel.Text = Math.Round(Counting, 2)
        ' The total and the difference are rounded to 2 places, so the Double does not show binary
        ' residue from the 0.1 and 0.05 terms.
        Diff.Text = Math.Round(Counting - DatabaseSql.TotalCurrentCash(Principal.IdCashier, Principal.PID), 2)
        ' Each box is gray unless its text is exactly "0". A blank box or "00" therefore shows
        ' gray even though Val counts it as zero.
        If TextBox1.Text = "0" Then
            TextBox1.BackColor = Color.White
            TextBox1.Border.BackColor = Color.White
        Else
            TextBox1.BackColor = Color.Gray
            TextBox1.Border.BackColor = Color.Gray
        End If
        If TextBox2.Text = "0" Then
            TextBox2.BackColor = Color.White
            TextBox2.Border.BackColor = Color.White
        Else
            TextBox2.BackColor = Color.Gray
            TextBox2.Border.BackColor = Color.Gray
        End If
        If TextBox3.Text = "0" Then
            TextBox3.BackColor = Color.White
            TextBox3.Border.BackColor = Color.White
        Else
            TextBox3.BackColor = Color.Gray
            TextBox3.Border.BackColor = Color.Gray
        End If
        If TextBox4.Text = "0" Then
            TextBox4.BackColor = Color.White
            TextBox4.Border.BackColor = Color.White
        Else
            TextBox4.BackColor = Color.Gray
            TextBox4.Border.BackColor = Color.Gray
        End If
        If TextBox5.Text = "0" Then
            TextBox5.BackColor = Color.White
            TextBox5.Border.BackColor = Color.White
        Else
            TextBox5.BackColor = Color.Gray
            TextBox5.Border.BackColor = Color.Gray
        End If
        If TextBox6.Text = "0" Then
            TextBox6.BackColor = Color.White
            TextBox6.Border.BackColor = Color.White
        Else
            TextBox6.BackColor = Color.Gray
            TextBox6.Border.BackColor = Color.Gray
        End If
        If TextBox7.Text = "0" Then
            TextBox7.BackColor = Color.White
            TextBox7.Border.BackColor = Color.White
        Else
            TextBox7.BackColor = Color.Gray
            TextBox7.Border.BackColor = Color.Gray
        End If
        If TextBox8.Text = "0" Then
            TextBox8.BackColor = Color.White
            TextBox8.Border.BackColor = Color.White
        Else
            TextBox8.BackColor = Color.Gray
            TextBox8.Border.BackColor = Color.Gray
        End If
        If TextBox9.Text = "0" Then
            TextBox9.BackColor = Color.White
            TextBox9.Border.BackColor = Color.White
        Else
            TextBox9.BackColor = Color.Gray
            TextBox9.Border.BackColor = Color.Gray
        End If
        If TextBox10.Text = "0" Then
            TextBox10.BackColor = Color.White
            TextBox10.Border.BackColor = Color.White
        Else
            TextBox10.BackColor = Color.Gray
            TextBox10.Border.BackColor = Color.Gray
        End If
        If TextBox11.Text = "0" Then
            TextBox11.BackColor = Color.White
            TextBox11.Border.BackColor = Color.White
        Else
            TextBox11.BackColor = Color.Gray
            TextBox11.Border.BackColor = Color.Gray
        End If
    End Sub
    ''' <summary>
    ''' Boxes are filled from the Principal totals, so the dialog opens on the last saved count.
    ''' </summary>
    Private Sub Dialog1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Diff.Visible = CerrarCaja
        Label17.Visible = CerrarCaja

        TextBox1.Text = Principal.Total100
        TextBox2.Text = Principal.Total050
        TextBox3.Text = Principal.Total020
        TextBox4.Text = Principal.Total010
        TextBox5.Text = Principal.Total005
        TextBox6.Text = Principal.Total002
        TextBox7.Text = Principal.Total001
        TextBox8.Text = Principal.Total0025
        TextBox9.Text = Principal.Total0010
        TextBox10.Text = Principal.Total0005
        TextBox11.Text = Principal.Total0001
        ' actualizar runs before Desabilitar and clears Salvado. The dialog therefore opens as
        ' unsaved, and ButtonX4 will ask to save even if nothing changed.
        actualizar()
        Desabilitar()
    End Sub

    Private Sub PonerEnCero()
        TextBox1.Text = 0
        TextBox2.Text = 0
        TextBox3.Text = 0
        TextBox4.Text = 0
        TextBox5.Text = 0
        TextBox6.Text = 0
        TextBox7.Text = 0
        TextBox8.Text = 0
        TextBox9.Text = 0
        TextBox10.Text = 0
        TextBox11.Text = 0
    End Sub

    ''' <summary>
    ''' One handler serves all eleven boxes. sender is typed Object, so .Text is resolved at run
    ''' time. The box's current count is passed as the starting value, and the returned number
    ''' replaces the text before the totals are recomputed.
    ''' </summary>
    Private Sub TextBox1_MouseClick_1(sender As Object, e As MouseEventArgs) Handles TextBox1.MouseClick, TextBox2.MouseClick, TextBox3.MouseClick, TextBox4.MouseClick, TextBox5.MouseClick, TextBox6.MouseClick, TextBox7.MouseClick, TextBox8.MouseClick, TextBox9.MouseClick, TextBox10.MouseClick, TextBox11.MouseClick
        sender.Text = Codigos.DialogoNumeroEntero(Val(sender.Text))
        actualizar()
    End Sub

    ''' <summary>
    ''' Unlocks the boxes and zeroes them to begin a new count. Clearing Salvado forces a save
    ''' before an OK close.
    ''' </summary>
    Private Sub Habilitar()
        TextBox1.Enabled = True
        TextBox2.Enabled = True
        TextBox3.Enabled = True
        TextBox4.Enabled = True
        TextBox5.Enabled = True
        TextBox6.Enabled = True
        TextBox7.Enabled = True
        TextBox8.Enabled = True
        TextBox9.Enabled = True
        TextBox10.Enabled = True
        TextBox11.Enabled = True
        PonerEnCero()
        Salvado = False
    End Sub

    Private Sub Desabilitar()

        TextBox1.Enabled = False
        TextBox2.Enabled = False
        TextBox3.Enabled = False
        TextBox4.Enabled = False
        TextBox5.Enabled = False
        TextBox6.Enabled = False
        TextBox7.Enabled = False
        TextBox8.Enabled = False
        TextBox9.Enabled = False
        TextBox10.Enabled = False
        TextBox11.Enabled = False
    End Sub
    Private Sub Consultar()

    End Sub

    ''' <summary>
    ''' If the count is already saved, the dialog closes with OK at once. Otherwise this
    ''' confirmation is followed by the one inside SaveCalculator, and the dialog closes only if
    ''' both are accepted. Declining either leaves the dialog open and unsaved.
    ''' </summary>
    Private Sub ButtonX4_Click(sender As Object, e As EventArgs) Handles ButtonX4.Click
        Dim f As New DiaSeguro()
        If Salvado Then
            DialogResult = DialogResult.OK
            Close()
        Else
            f.Label1.Text = "Are you sure you want to save the Calc?"
            f.Label2.Visible = True
            f.Text = "Calculator Confirmation"
            If f.ShowDialog() = DialogResult.OK Then
                SaveCalculator()
                If Salvado Then
                    DialogResult = DialogResult.OK
                    Close()
                End If
            End If
        End If
        ' Close does not leave the method, so the confirmation form is disposed on every path.
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Closes with Cancel after confirmation. The Principal totals are written only in
    ''' SaveCalculator, so the stored count is left as it was.
    ''' </summary>
    Private Sub ButtonX3_Click(sender As Object, e As EventArgs) Handles ButtonX3.Click
        Dim f As New DiaSeguro()
        f.Label1.Text = "Are you sure you want to Cancel the changes?"
        f.Text = "Calculator Confirmation"
        If f.ShowDialog() = DialogResult.OK Then
            DialogResult = DialogResult.Cancel
            Close()
        End If
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Saves without closing; the dialog stays open with the boxes locked if the save is confirmed.
    ''' </summary>
    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        SaveCalculator()
    End Sub

    ''' <summary>
    ''' This copies the box texts into the Principal totals and saves them.
    ''' </summary>
    Private Sub SaveCalculator()
        ' Declining this confirmation changes nothing and leaves Salvado as it was.
        Dim f As New DiaSeguro()
        f.Label1.Text = "Are you sure you want to save the counting?"
        f.Text = "Calculator Confirmation"
        If f.ShowDialog() = DialogResult.OK Then
            ' After a confirmed save the boxes are locked again, so a further count has to start
            ' from Button2.
            Desabilitar()
            ' The box text is written back only here, so the next opening of the dialog shows the
            ' saved count, and a cancelled change leaves the previous count as it was.
            Principal.Total100 = TextBox1.Text
            Principal.Total050 = TextBox2.Text
            Principal.Total020 = TextBox3.Text
            Principal.Total010 = TextBox4.Text
            Principal.Total005 = TextBox5.Text
            Principal.Total002 = TextBox6.Text
            Principal.Total001 = TextBox7.Text
            Principal.Total0025 = TextBox8.Text
            Principal.Total0010 = TextBox9.Text
            Principal.Total0005 = TextBox10.Text
            Principal.Total0001 = TextBox11.Text
            ' Passes the cashier, the PID and the eleven counts in order from 100 down to 0.01.
            ' That order must match the parameters of UpdateCalculator.
            DatabaseSql.UpdateCalculator(Principal.IdCashier, Principal.PID, Principal.Total100, Principal.Total050, Principal.Total020, Principal.Total010, Principal.Total005, Principal.Total002, Principal.Total001, Principal.Total0025, Principal.Total0010, Principal.Total0005, Principal.Total0001)
            ' Runs after the counts are updated and passes the current user's id as a string.
            DatabaseSql.CrearCalculatorCuts(Principal.IdCashier, Principal.PID, CStr(Principal.CurrentUser.id))
            ' Set only after both database calls return, so an exception from either leaves
            ' Salvado False.
            Salvado = True
        End If
        f.Dispose()
        Consultar()
    End Sub

    ''' <summary>
    ''' Starts a recount after confirmation. The boxes stay locked and keep the shown count if the
    ''' user declines.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim f As New DiaSeguro()
        f.Label1.Text = "Are you sure you want to count the cash?"
        f.Text = "Cash out Confirmation"
        If f.ShowDialog() = DialogResult.OK Then
            ' Habilitar already zeroes the boxes. actualizar then shows the zero total; the Principal
            ' totals keep the previous count until it is saved.
            Habilitar()
            PonerEnCero()
            actualizar()
        End If
        f.Dispose()
    End Sub

    Private Sub PanelEx1_Click(sender As Object, e As EventArgs) Handles PanelEx1.Click

    End Sub
End Class
