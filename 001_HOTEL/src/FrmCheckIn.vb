' Designer half of a check-in form: the constructor builds the controls, Dispose releases the
' component container before the base form, and the class holds the control references and the
' state fields that both parts of the partial class share.
Imports System.Drawing.Printing
Imports System.Management
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Threading
Imports vb = Microsoft.VisualBasic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmCheckIn
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' InitializeComponent must run before anything else so the WithEvents control fields refer to
    ''' real controls before any handler or caller reads them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is Nothing when no container-owned component was added, and disposing is
        ' False on the finalizer path, where managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case so the form's own resources are released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TwTax As System.Windows.Forms.TextBox
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonT1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonT3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonT2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Grid2 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Labelจอง As System.Windows.Forms.Label
    Friend WithEvents Troomมัดจำ As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Tมัดจำ As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Grid1 As C1.Win.C1FlexGrid.C1FlexGrid

    ''' <summary>
    ''' The public fields start as empty strings and an empty list, so outside callers can compare
    ''' or add to them without null checks.
    ''' </summary>
    Public EDIT_ID As String = ""
    Public tmp_no As String = ""
    ''' <summary>
    ''' The private fields Dep_price, Booking_cust, isbook and WORK_ID start at zero, empty or
    ''' False, and only this class can change them.
    ''' </summary>
    Dim Dep_price As Decimal = 0D
    Public tmp_room As String = ""
    Public tmp_roomarr As New ArrayList
    ''' <summary>
    ''' Fstart and Fend have no initializer, so they hold Date's default value until they are
    ''' assigned.
    ''' </summary>
    Public Fstart As Date
    Public Fend As Date
    Dim Booking_cust As String = ""
    Dim isbook As Boolean = False
    Dim WORK_ID As Integer = 0
End Class
