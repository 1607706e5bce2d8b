''' <summary>
''' Holds one opening-and-closing record: dates, user IDs, starting cash, goal, and sales, payment
''' and other totals. Because it is a Structure, each assignment copies every field.
''' </summary>
Structure CashiersOperations
    Public OPENDATE As Date
    Public IDUSER As String
    Public INITIALCASH As Double
    Public GOAL As Double
    Public IDUSERCLOSE As String
    Public CLOSEDATE As Date
    Public TOTALSELLS As Double
    Public TOTALMONEY As Double
    Public TOTALCASH As Double
    Public INTERAC As Double
    Public CREDIT As Double
    Public IDCASHIER As Integer
    Public TOTALTPS As Double
    Public TOTALTVQ As Double
    Public SUBTOTAL As Double
    Public ID As Integer
    Public TOTALTIPS As Double

End Structure
