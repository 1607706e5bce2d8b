' Holds the state of a point-of-sale form: running totals for taxes, tips, change and grand
' totals, amounts paid per payment method, discount and refund markers, and fixed-size arrays for
' categories, products and orders awaiting payment, next to the grid, label, button and timer
' controls. The constructor only builds the controls, so every other field starts from its
' declared initializer or its type default (0, False or Nothing). The arrays are sized once at
' declaration, so the counters used to fill them must stay inside their bounds.
Imports Microsoft.Win32
Imports MySql.Data.MySqlClient
Imports System.Runtime.CompilerServices
Imports System.Data.SqlClient
Imports System.Threading
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Microsoft.Web.WebView2.Core
Imports EpsonStatusAPI
Imports Microsoft.Web.WebView2.WinForms
Imports Norrolio.SEV_Demo
Imports System.Deployment.Application

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PrFormSell
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A growable list, unlike the fixed-size arrays declared below.
    ''' </summary>
    Public ArregloCombos As New List(Of PrFormSell.StrutureCombos)
    Public CadenaINOrders As String
    Public TotalCashBack As Double = 0
    Public Coneccion As String
    Public PorcentajeDescuento As Double = 0
    Private FORMADEPAGO As String
    Private ERROR_GAVE As Boolean = False
    Private NumeroFilas As Integer

    Private VUELTO As Double 'Para saber cual fue el ultimo vuelto
    Private TOTALTVQ As Double 'Total del acumulado de tvq
    Private TOTALTPS As Double 'Total del acumulado de tps
    Private TIP As Double 'Total de tips
    Public ControladorCategorias As Integer
    Private DO_TOTAL As Double
    Private ITEMSTOTAL As Integer
    Private TotalToal2 As Double
    Private NombreImagen As Integer
    Private NombreImagen2 As Integer
    Private NumeroOrden As Integer ' Guarda la Orden de la tabla de DataGridOrder
    Public ContadorProductosBarCode As Integer = 0
    ''' <summary>
    ''' An upper bound of 1000 gives 1001 slots, indices 0 through 1000, so if ContadorOrdenesToPay
    ''' is used as the next index, reaching 1001 would raise IndexOutOfRangeException.
    ''' </summary>
    Public ArregloOrdenesToPay(1000) As StrutureOrderToPay 'Arreglo del Datagrids de pagar pedidos pendientes.
    Public ContadorOrdenesToPay As Integer = 0
    ''' <summary>
    ''' Same 1001-slot bound, holding Principal.StructureProducts elements.
    ''' </summary>
    Public ArregloProductos(1000) As Principal.StructureProducts

    Public CadenaRecibo As String

    ''' <summary>
    ''' Only 101 slots (0 to 100), against the 1001 of ArregloCategorias2, so an index valid in the
    ''' second array is not always valid in this one.
    ''' </summary>
    Public ArregloCategorias(100) As StrutureCategories
    Public ArregloCategorias2(1000) As StrutureCategories2 'Esta variable contiene el nombre de verdaderamente de la categoria y no la info que se le da a los botones de interfaz.

    Public tiempo As Double
    Public CantidadProductos As Integer

    Public ControladorProductos As Integer 'Esta variable controla las paginas de productos en la interfaz.


    Public Usuario As String 'Variable que contendra el pin del usuario seleccionado.
    Public CodUsuario As String
    ''' <summary>
    ''' Copied from Principal.IdCashier when the form instance is created, because field
    ''' initializers run before the constructor body; as an Integer it is a value copy, so later
    ''' changes to Principal.IdCashier do not reach this field.
    ''' </summary>
    Public IdCashier As Integer = Principal.IdCashier

    ''' <summary>
    ''' Each form instance gets its own SoundPlayer, created with no sound location set.
    ''' </summary>
    Private PlaySound As New Media.SoundPlayer()

    Private Retirar As Boolean = False
    Private TOTALPAGADO As Double
    Public withdrawal As Double

    Public PID As Integer

    Private DEVOLUCION As Boolean = False
    Private NUMEROANTERIORDEVOLUCION As Integer
    Private MontoAnteriorDevolucion As Double
    Private TipoDePagoAnterior As String


    Public Descuento As Double = 0
    Public TotalScreen As Integer

    ''' <summary>
    ''' One paid amount per method (cash, debit, credit, cheque, gift), each starting at 0.
    ''' </summary>
    Public RETO_CASHMONTOPAGADO As Double
    Public RETO_DEBITMONTOPAGADO As Double
    Public RETO_CREDITMONTOPAGADO As Double
    Public RETO_CHEQUEMONTOPAGADO As Double
    Public RETO_GIFTMONTOPAGADO As Double

    Public GRANSUBTOTAL As Double
    Public GRANTOTAL As Double
    Public GRANTOTALTPS As Double
    Public GRANTOTALTVQ As Double

    Public Descuentazo As Double


    Public ActivaExtraDebito As Boolean
    Public MontoExtraDebito As Double
    Public MontoMinimoDebitoExtra As Double

    Public Progreso As DiaProgreso
    Public PestanaCuenta As Integer

    ''' <summary>
    ''' Both permission flags start True, so inserts and updates are allowed until something clears
    ''' them.
    ''' </summary>
    Public NORRELIX_ALLOW_INSERT As Boolean = True
    Public NORRELIX_ALLOW_UPADATE As Boolean = True
    Public NORRELIX_PRODUCTS_ALLOWED_CREDIT_NOTE As String
    ''' <summary>
    ''' Declared without New, so the list is Nothing until assigned.
    ''' </summary>
    Public NORRELIX_PRODUCTS_ALLOWED_CREDIT_NOTE_LIST As List(Of String)
    Public NORRELIX_JournalID As Integer = 0
    Public NORRELIX_PROCESSING_ECOM As Boolean = False
    ''' <summary>
    ''' Decimal, while the other money fields in this class are Double.
    ''' </summary>
    Public NORRELIX_PROCESSING_ECOM_TIPS As Decimal = 0.0
    Public NORRELIX_PROCESSING_ECOM_NAME As String = ""

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MSG_transsac As System.Windows.Forms.Label
    Friend WithEvents Idproduct As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Quantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tax1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tax2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents combo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents jourid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridOrders As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents person_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents order_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TimerSoundREpetition As System.Windows.Forms.Timer

    ''' <summary>
    ''' Only builds the designer controls; the field initializers above have already run when this
    ''' body starts.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
