Imports System.Runtime.InteropServices

''' <summary>
''' The Windows message numbers, custom-draw values and notification structures that the
''' custom-draw routing reads, laid out as Windows lays them so that Message.GetLParam marshals them.
''' </summary>
Public Class Win32
    Public Const WM_NOTIFY As Integer = &H4E
    ''' <summary>
    ''' Windows Forms sends a WM_NOTIFY back to the child that raised it with WM_REFLECT added, so a
    ''' control receives its own custom draw as &amp;H204E.
    ''' </summary>
    Public Const WM_REFLECT As Integer = &H2000
    ''' <summary>
    ''' The code is negative, so NMHDR.code is a signed Integer; the UINT Windows stores then reads
    ''' back as -12 and compares equal.
    ''' </summary>
    Public Const NM_CUSTOMDRAW As Integer = -12

    Public Const CDRF_DODEFAULT As Integer = 0
    Public Const CDRF_NOTIFYITEMDRAW As Integer = &H20

    Public Const CDDS_PREPAINT As Integer = 1
    Public Const CDDS_POSTPAINT As Integer = 2
    Public Const CDDS_PREERASE As Integer = 3
    Public Const CDDS_POSTERASE As Integer = 4
    ''' <summary>
    ''' Item stages are the plain stage numbers with the &amp;H10000 item bit added, so &amp;H10001
    ''' is prepaint for one item.
    ''' </summary>
    Public Const CDDS_ITEMPREPAINT As Integer = &H10001
    Public Const CDDS_ITEMPOSTPAINT As Integer = &H10002
    Public Const CDDS_ITEMPREERASE As Integer = &H10003
    Public Const CDDS_ITEMPOSTERASE As Integer = &H10004

    ''' <summary>
    ''' Sequential layout keeps the fields in declared order, and that order must match the Windows
    ''' header for StructureToPtr and GetLParam to read the right bytes.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Public Structure NMHDR
        ''' <summary>
        ''' The handle and id are IntPtr, so the structure's size and field offsets follow the
        ''' process's pointer width.
        ''' </summary>
        Public hwndFrom As IntPtr
        Public idFrom As IntPtr
        Public code As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential)> _
    Public Structure RECT
        Public left As Integer
        Public top As Integer
        Public right As Integer
        Public bottom As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential)> _
    Public Structure NMCUSTOMDRAW
        Public hdr As NMHDR
        Public dwDrawStage As Integer
        Public hdc As IntPtr
        Public rc As RECT
        Public dwItemSpec As IntPtr
        Public uItemState As Integer
        Public lItemlParam As IntPtr
    End Structure
End Class
