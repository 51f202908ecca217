Imports System.Runtime.InteropServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Jobs L1 and L2: the custom-draw routing, and the control as a plain ListView.</summary>
Public Class CustomDrawTests
    Implements IDisposable

    ''' <summary>An EventListView that notes each notification its base ListView passes on unhandled.</summary>
    Private Class WatchedListView
        Inherits EventListView
        ''' <summary>
        ''' Records, in arrival order, each notification that reaches DefWndProc; the tests read an
        ''' empty list as the message having been kept by EventListView.
        ''' </summary>
        Public ReadOnly BaseSaw As New List(Of Integer)
        Protected Overrides Sub DefWndProc(ByRef m As Message)
            ' Or here is the non-short-circuit Boolean Or, and + binds tighter than =, so the
            ' second test compares against &H204E.
            If m.Msg = Win32.WM_NOTIFY Or m.Msg = Win32.WM_REFLECT + Win32.WM_NOTIFY Then BaseSaw.Add(m.Msg)
            MyBase.DefWndProc(m)
        End Sub
    End Class

    ''' <summary>
    ''' xUnit builds a new instance for each test and disposes it afterward, so form, list and
    ''' raised start fresh every time.
    ''' </summary>
    Private ReadOnly form As New Form
    Private ReadOnly list As New WatchedListView With {.View = View.Details}
    Private ReadOnly raised As New List(Of String)

    Public Sub New()
        form.Controls.Add(list)
        ' Showing the form and pumping messages creates the list's window before any test sends to
        ' it.
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ''' <summary>Sends the list what Windows sends: a notification with an NMCUSTOMDRAW in LParam.</summary>
    Private Function Send(ByVal msg As Integer, ByVal code As Integer, ByVal stage As Integer, ByVal from As IntPtr, Optional ByVal handler As CustomDrawHandler = Nothing) As Message
        Dim nmcd As New Win32.NMCUSTOMDRAW
        nmcd.hdr.hwndFrom = from
        nmcd.hdr.code = code
        nmcd.dwDrawStage = stage
        ' A marker value: the prepaint test reads it back to show the handler got the structure
        ' marshalled from LParam.
        nmcd.rc.right = 99
        Dim lParam As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(nmcd))
        Try
            Marshal.StructureToPtr(nmcd, lParam, False)
            ' WParam 7 is what handlers receive as idCtrl, so "pre 32 7 99" means newValue 32,
            ' idCtrl 7 and rc.right 99.
            Dim m As Message = Message.Create(list.Handle, msg, New IntPtr(7), lParam)
            If handler Is Nothing Then
                ' Without a handler, the message goes through the control's window target, the way
                ' Windows delivers it.
                list.WindowTarget.OnMessage(m)
            Else
                ' With a handler, the message goes straight to that CustomDrawHandler, and the
                ' list's window target is left out.
                handler.HandleReflectedCustDrawMessage(m)
            End If
            ' Callers read only Result, because the memory LParam points at is freed by the
            ' Finally before they get the message.
            Return m
        Finally
            Marshal.FreeHGlobal(lParam)
        End Try
    End Function

    Private Function SendCustomDraw(ByVal stage As Integer, Optional ByVal handler As CustomDrawHandler = Nothing) As Message
        Return Send(Win32.WM_REFLECT + Win32.WM_NOTIFY, Win32.NM_CUSTOMDRAW, stage, list.Handle, handler)
    End Function

    <Fact>
    Public Sub AHandledPrePaintReturnsTheHandlersValueAndSkipsTheBaseListView()
        AddHandler list.OnPrePaint, Sub(ByRef newValue As Integer, ByRef handled As Boolean, idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW)
                                        raised.Add("pre " & newValue & " " & idCtrl & " " & nmcd.rc.right)
                                        newValue = &H4
                                        handled = True
                                    End Sub
        Dim m As Message = SendCustomDraw(Win32.CDDS_PREPAINT)
        Assert.Equal({"pre 32 7 99"}, raised)
        ' The handler's &H4 becomes the Result, and because handled was set, DefWndProc never sees
        ' the message.
        Assert.Equal(New IntPtr(4), m.Result)
        Assert.Empty(list.BaseSaw)
    End Sub

    <Fact>
    Public Sub AnUnhandledPostPaintStillReachesTheBaseListView()
        AddHandler list.OnPostPaint, Sub(ByRef newValue As Integer, ByRef handled As Boolean, idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW) raised.Add("post " & newValue)
        SendCustomDraw(Win32.CDDS_POSTPAINT)
        ' Postpaint's newValue starts at 0 (CDRF_DODEFAULT); the handler leaves handled False, so
        ' the message goes on to the base.
        Assert.Equal({"post 0"}, raised)
        Assert.Equal({Win32.WM_REFLECT + Win32.WM_NOTIFY}, list.BaseSaw)
    End Sub

    <Fact>
    Public Sub EachStageGetsItsDefaultFlagsWhenNoHandlerChangesThem()
        Dim handler As New CustomDrawHandler(list)
        Dim m As Message = SendCustomDraw(Win32.CDDS_PREPAINT, handler)
        Assert.Equal(New IntPtr(Win32.CDRF_NOTIFYITEMDRAW), m.Result)
        Assert.False(handler.MessageHandled)
        ' The last stage, &H30001, is ITEMPREPAINT with the &H20000 bit added, and it too gets
        ' CDRF_DODEFAULT.
        For Each stage As Integer In {Win32.CDDS_POSTPAINT, Win32.CDDS_PREERASE, Win32.CDDS_POSTERASE, Win32.CDDS_ITEMPREPAINT, Win32.CDDS_ITEMPOSTPAINT, Win32.CDDS_ITEMPREERASE, Win32.CDDS_ITEMPOSTERASE, Win32.CDDS_ITEMPREPAINT Or &H20000}
            Assert.Equal(New IntPtr(Win32.CDRF_DODEFAULT), SendCustomDraw(stage, handler).Result)
        Next
    End Sub

    <Fact>
    Public Sub OtherWindowsOtherCodesAndOtherMessagesGoToTheBaseListView()
        AddHandler list.OnPrePaint, Sub(ByRef newValue As Integer, ByRef handled As Boolean, idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW)
                                        raised.Add("pre")
                                        handled = True
                                    End Sub
        Using other As New Control
            ' The sender is another window, so the handle check fails even though the message and
            ' code match.
            Send(Win32.WM_REFLECT + Win32.WM_NOTIFY, Win32.NM_CUSTOMDRAW, Win32.CDDS_PREPAINT, other.Handle)
        End Using
        ' Code -2 is not NM_CUSTOMDRAW, so no event is raised.
        Send(Win32.WM_REFLECT + Win32.WM_NOTIFY, -2, Win32.CDDS_PREPAINT, list.Handle)
        ' A plain WM_NOTIFY without WM_REFLECT is not treated as custom draw.
        Send(Win32.WM_NOTIFY, Win32.NM_CUSTOMDRAW, Win32.CDDS_PREPAINT, list.Handle)
        Assert.Empty(raised)
        ' All three messages reach the base, in the order they were sent, and none raises
        ' OnPrePaint.
        Assert.Equal({Win32.WM_REFLECT + Win32.WM_NOTIFY, Win32.WM_REFLECT + Win32.WM_NOTIFY, Win32.WM_NOTIFY}, list.BaseSaw)
    End Sub

    <Fact>
    Public Sub TheControlHoldsColumnsAndItemsAsAListViewDoes()
        list.Columns.Add("Name", 80)
        list.Columns.Add("Size", 40)
        list.Items.Add(New ListViewItem({"a.txt", "1 KB"}))
        list.Items.Add("b.txt")
        Application.DoEvents()
        ' The last four checks show that columns, subitems, search and item ownership work as in a
        ' plain ListView.
        Assert.IsAssignableFrom(Of ListView)(list)
        Assert.Equal({"Name", "Size"}, list.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text))
        Assert.Equal("1 KB", list.Items(0).SubItems(1).Text)
        Assert.Equal(1, list.FindItemWithText("b.txt").Index)
        Assert.Same(list, list.Items(1).ListView)
    End Sub
End Class
