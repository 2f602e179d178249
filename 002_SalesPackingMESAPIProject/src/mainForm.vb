Imports System.Drawing.Text
Imports System.IO.Ports
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports System.Windows
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Threading
Imports MySql.Data.MySqlClient
Imports Npgsql

Imports System.Management

Imports System.Security.Cryptography


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mainForm
    Inherits System.Windows.Forms.Form


#Region "Program"

#Region "packing_event_Control"

    Private orderCode As String
    Public invoiceCode As String


    ''' <summary>
    ''' Constants are fixed at compile time, so any reference to these four names sees the same
    ''' string, and changing one value changes it for every reader in this class.
    ''' </summary>
    Private Const saveCountName As String = "PackingCount"

    Private Const saveLogNameOrder As String = "LogDataOrder"

    Private Const saveLogNamePack As String = "LogDataPack"

    Private Const packKey As String = "pack"

    ''' <summary>
    ''' A String field starts as Nothing until something assigns it, so reading it first yields
    ''' Nothing rather than an empty string.
    ''' </summary>
    Private DBCmd As String


    ''' <summary>
    ''' These are declared as Short, so they are 16-bit values; an expression that combines them
    ''' with an Integer widens to Integer.
    ''' </summary>
    Private Const prodCodeLength As Short = 12
    Private Const comCodeLength As Short = 8
    Private Const stateLength As Short = 14
    Private Const serialCount As Short = 3

#End Region

#Region "scan MES packing"

    ''' <summary>
    ''' Declared without bounds, this array and the next two are Nothing until allocated by ReDim or
    ''' assignment, and indexing one earlier throws NullReferenceException. prodArray is Public, so
    ''' code outside the form may also read or replace it.
    ''' </summary>
    Public prodArray(,) As String
    Private apiArray(,) As String
    Private ScanArray(,) As String


    ''' <summary>
    ''' This one-dimensional array is also Nothing until it is allocated.
    ''' </summary>
    Private scanCode() As String

    Private setFace As String
    Private setEye As String
#End Region


#Region "program setting"

    ''' <summary>
    ''' These layout constants are Short as well and cannot change at run time.
    ''' </summary>
    Private Const prodInfoStartCol As Short = 5
    Private Const prodInfoHeight As Short = 50

    Private Const locplus As Short = 10

    ''' <summary>
    ''' At class level, Dim declares a Private field, so eventArray has the same access as the
    ''' Private fields around it.
    ''' </summary>
    Dim eventArray(,) As String

    ''' <summary>
    ''' An Integer field starts at 0 until it is assigned.
    ''' </summary>
    Dim autoUse As Integer

#End Region

#Region "program main"

    ''' <summary>
    ''' This two-dimensional array holds references to TextBox controls and stays Nothing until it
    ''' is built.
    ''' </summary>
    Private txbArrayList(,) As TextBox
#End Region

#Region "barcode"

    Public uuidCode As String

#End Region

#Region "databaseinfo_new_type"
    ''' <summary>
    ''' These Dim fields are Private and start as Nothing.
    ''' </summary>
    Dim playCode As String
    Dim typeNum As String
    Dim modelNum As String

    ''' <summary>
    ''' A Boolean field starts as False until it is set.
    ''' </summary>
    Private TDUseCompare As Boolean

    ''' <summary>
    ''' Until it is assigned, this holds the Date type's default, which is its minimum value.
    ''' </summary>
    Dim mesDate As Date

#End Region

#End Region

#Region "weight int and switch"
    ''' <summary>
    ''' These Public Integer fields start at 0, and any code with a reference to the form may write
    ''' them.
    ''' </summary>
    Public weightSum As Integer
    Public weightResult As Integer

    ''' <summary>
    ''' Long is 64-bit, so this count has a wider range than the Integer fields above it.
    ''' </summary>
    Public InputCnt As Long

#End Region

#Region "PrintData"

    Private printSerial() As String


    ''' <summary>
    ''' This constant string is fixed at compile time.
    ''' </summary>
    Private Const setCodeSort As String = "PK"

#End Region

#Region "weightInfo"

    ''' <summary>
    ''' This Integer starts at 0 and is a separate field from autoUse.
    ''' </summary>
    Private autoWeight As Integer
#End Region

#Region "MES_Access_Value"

#End Region

#Region "IdenInfo"

#End Region

#Region "WorkTimeInfo"
    ''' <summary>
    ''' A TimeSpan field starts as a zero-length interval, and so do UseTime and AverTime below.
    ''' </summary>
    Dim StartTime As TimeSpan
    Dim EndTime As TimeSpan

    Dim UseTime As TimeSpan
    Dim AverTime As TimeSpan


#End Region


    Private SetIdCode() As Integer


    ''' <summary>
    ''' This container stays Nothing until something creates it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#Region "region"
    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses, and
    ''' assigning a new control to one of these fields moves those handlers to it. Friend makes each
    ''' field visible to code in the same assembly.
    ''' </summary>
    Friend WithEvents lblaZeb As System.Windows.Forms.Label
    Friend WithEvents pnlaZeb2 As System.Windows.Forms.Panel
    Friend WithEvents txblaZeb As System.Windows.Forms.TextBox
    Friend WithEvents gblaBro As System.Windows.Forms.GroupBox
    Friend WithEvents pnlaBro As System.Windows.Forms.Panel
    Friend WithEvents lblaBro As System.Windows.Forms.Label
    Friend WithEvents pnlaBro2 As System.Windows.Forms.Panel
    Friend WithEvents txblaBro As System.Windows.Forms.TextBox
    Friend WithEvents gbPrintPaper As System.Windows.Forms.GroupBox
    Friend WithEvents rdbPaper20 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbPaper30 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rdbWeightCAS As System.Windows.Forms.RadioButton
    Friend WithEvents rdbWeightAuto As System.Windows.Forms.RadioButton
    Friend WithEvents txbWeightMinus As System.Windows.Forms.TextBox
    Friend WithEvents lbWeightRg2 As System.Windows.Forms.Label
    Friend WithEvents lbWeightMinus As System.Windows.Forms.Label
    Friend WithEvents txbWeightPlus As System.Windows.Forms.TextBox
    Friend WithEvents lbWeightRg1 As System.Windows.Forms.Label
    Friend WithEvents lbWeightPlus As System.Windows.Forms.Label
    Friend WithEvents gbMesDb As System.Windows.Forms.GroupBox
    Friend WithEvents rdbMesDbPg As System.Windows.Forms.RadioButton
    Friend WithEvents rdbMesDbAPI As System.Windows.Forms.RadioButton
    Friend WithEvents gbMass As System.Windows.Forms.GroupBox
    Friend WithEvents rdbBef As System.Windows.Forms.RadioButton
    Friend WithEvents rdbNew As System.Windows.Forms.RadioButton
    Friend WithEvents pnMassCount As System.Windows.Forms.Panel
    Friend WithEvents txbLeftOver As System.Windows.Forms.TextBox
    Friend WithEvents lbLeftOver As System.Windows.Forms.Label
    Friend WithEvents txbWork As System.Windows.Forms.TextBox
    Friend WithEvents txbRequest As System.Windows.Forms.TextBox
    Friend WithEvents lbWork As System.Windows.Forms.Label
    Friend WithEvents lbRequest As System.Windows.Forms.Label
    Friend WithEvents pnTimer As System.Windows.Forms.Panel
    Friend WithEvents gbTimeAver As System.Windows.Forms.GroupBox
    Friend WithEvents lbTimeAver As System.Windows.Forms.Label
    Friend WithEvents gbTimeTotal As System.Windows.Forms.GroupBox
    Friend WithEvents lbTimeTotal As System.Windows.Forms.Label
    Friend WithEvents gbTimeEnd As System.Windows.Forms.GroupBox
    Friend WithEvents lbTimeEnd As System.Windows.Forms.Label
    Friend WithEvents gbTimeStart As System.Windows.Forms.GroupBox
    Friend WithEvents lbTimeStart As System.Windows.Forms.Label
    Friend WithEvents pnbotWeight As System.Windows.Forms.Panel
    Friend WithEvents pnBtn As System.Windows.Forms.Panel
    Friend WithEvents txbCheckWeight As System.Windows.Forms.TextBox
    Friend WithEvents lbCheckWeight As System.Windows.Forms.Label
    Friend WithEvents rdbWeightQW As System.Windows.Forms.RadioButton
#End Region

End Class
