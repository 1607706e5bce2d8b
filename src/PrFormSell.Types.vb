' Declares plain data holders nested in the sale form: one class with auto-properties and four
' value-type structures for category, combo-product and pending-order figures, with no methods or
' shared state of their own.
Option Compare Binary
Option Explicit On
Option Infer Off
Option Strict On


Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions '#PJ261120211353
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Metro
Imports Newtonsoft.Json
Imports SEV.Licenser
Imports System.Deployment.Application
Imports System.Security.Cryptography
Imports System.Text
Imports Microsoft.Web.WebView2.Core
Imports Microsoft.Web.WebView2.WinForms

Partial Public Class PrFormSell
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A class rather than a structure, so assigning one variable to another shares a single
    ''' instance instead of copying the fields.
    ''' </summary>
    Public Class COmboAux
        Public Property combo_id As Integer
        Public Property idproduct As Integer
        Public Property combo_idproduct As Integer
        Public Property combo_product_qty As Integer
        Public Property combo_product_name As String
        Public Property combo_product_tax_ref As String
    End Class

    ''' <summary>
    ''' Assigning this structure copies every field, but the copy's Tab still refers to the same
    ''' TabPage object.
    ''' </summary>
    Structure StrutureCategories
        Dim IDCATE As Integer
        Dim Description As String
        Dim Cantidad As Integer
        Dim Controlador As Integer
        Dim Tab As TabPage
        Dim Show As Boolean
    End Structure

    ''' <summary>
    ''' Cantidad is Double here, unlike the Integer Cantidad above, so fractional quantities fit.
    ''' </summary>
    Structure StrutureCategories2
        Dim IDCATE As Integer
        Dim NAME As String
        Dim Cantidad As Double
        Dim Total As Double
    End Structure

    ''' <summary>
    ''' Carries the same identifiers, name and quantity as COmboAux, plus a Decimal total that
    ''' avoids the binary rounding of Double.
    ''' </summary>
    Structure StrutureCombos
        Dim Combo_id As Integer
        Dim Product_id As Integer
        Dim Combo_Product_id As Integer
        Dim Combo_Product_Name As String
        Dim Combo_Product_Qty As Integer
        Dim ComboProducts_Total As Decimal
        Dim ComboProducts_tax_ref As String
    End Structure

    ''' <summary>
    ''' Order_id is a String, so an identifier containing non-digit characters can be stored.
    ''' </summary>
    Structure StrutureOrderToPay
        Dim PersonID As Integer
        Dim Order_id As String
        Dim PersonName As String
        Dim Total As Double
    End Structure

End Class
