Imports System.Runtime.InteropServices

''' <summary>
''' Puts an EventListView on a form and plays the part of Windows' list view: it sends the control
''' the reflected NM_CUSTOMDRAW notifications for the prepaint and postpaint stages, and prints the
''' draw flags that came back in the message's Result and the events that were raised.
''' </summary>
Module Program
    Private raised As New List(Of String)
    Private changeValue As Boolean

    Sub Main()
        Dim form As New Form With {.Text = "EventListView example"}
        Dim list As New EventListView.EventListView With {.View = View.Details, .Dock = DockStyle.Fill}
        list.Columns.Add("Name", 120)
        list.Items.Add("First")
        list.Items.Add("Second")
        form.Controls.Add(list)
        AddHandler list.OnPrePaint, AddressOf PrePaint
        AddHandler list.OnPostPaint, AddressOf PostPaint
        form.Show()
        Application.DoEvents()

        For Each changeValue In {False, True}
            Console.WriteLine(If(changeValue, "Handlers set newValue &H4 and handled, so the base ListView does not see the message:", "Handlers only watch, so the message goes on to the base ListView, which sets Result itself:"))
            For Each stage As Integer In {Win32.CDDS_PREPAINT, Win32.CDDS_POSTPAINT}
                raised.Clear()
                Dim result As IntPtr = SendCustomDraw(list, stage)
                Console.WriteLine("  stage {0}: Result &H{1:X}, events raised: {2}", stage, result.ToInt32, String.Join(", ", raised))
            Next
        Next
        form.Close()
    End Sub

    Private Sub PrePaint(ByRef newValue As Integer, ByRef handled As Boolean, ByVal idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW)
        Record("OnPrePaint", newValue, handled)
    End Sub

    Private Sub PostPaint(ByRef newValue As Integer, ByRef handled As Boolean, ByVal idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW)
        Record("OnPostPaint", newValue, handled)
    End Sub

    Private Sub Record(ByVal name As String, ByRef newValue As Integer, ByRef handled As Boolean)
        raised.Add(name & " (newValue &H" & Hex(newValue) & ")")
        If changeValue Then
            newValue = 4
            handled = True
        End If
    End Sub

    ''' <summary>Sends what Windows sends a list view's own window for one custom-draw stage.</summary>
    Private Function SendCustomDraw(ByVal list As Control, ByVal stage As Integer) As IntPtr
        Dim nmcd As New Win32.NMCUSTOMDRAW
        nmcd.hdr.hwndFrom = list.Handle
        nmcd.hdr.code = Win32.NM_CUSTOMDRAW
        nmcd.dwDrawStage = stage
        Dim lParam As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(nmcd))
        Try
            Marshal.StructureToPtr(nmcd, lParam, False)
            Dim m As Message = Message.Create(list.Handle, Win32.WM_REFLECT + Win32.WM_NOTIFY, New IntPtr(1), lParam)
            list.WindowTarget.OnMessage(m)
            Return m.Result
        Finally
            Marshal.FreeHGlobal(lParam)
        End Try
    End Function
End Module
