' Declares the designer-backed partial form built on the DotNetBar Office2007Form, holding its
' buttons, label and two C1FlexGrid controls together with the editing state fields the rest of
' the class works with.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmCheckIn_EditOnly
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ButtonX5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Grid2 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Grid1 As C1.Win.C1FlexGrid.C1FlexGrid

    ''' <summary>
    ''' Public fields start as empty strings or an empty list, so callers can read them before
    ''' anything assigns them.
    ''' </summary>
    Public EDIT_ID As String = ""
    Public tmp_no As String = ""
    ''' <summary>
    ''' New Decimal starts at zero.
    ''' </summary>
    Dim Dep_price As New Decimal
    Public tmp_room As String = ""
    Public tmp_roomarr As New ArrayList
    Public Fstart As Date
    Public Fend As Date
    Dim Booking_cust As String = ""
    Dim isbook As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on explicit disposal, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed in both cases.
        MyBase.Dispose(disposing)
    End Sub

End Class
