''' <summary>
''' This provides an easy way ListView control within which implements IcustomDraw.
''' It is a base class and does not provide functionality itself. You well need to implement
''' some methods.
''' </summary>
Partial Public Class EventListView
    Implements ICustomDraw


#Region "ICustomDraw"

    Private WithEvents m_custDrawHandler As CustomDrawHandler = Nothing

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call

        '
        ' The cust draw handler manages generic details on the Microsoft specific
        ' cust-draw mechanisms.
        '
        m_custDrawHandler = New CustomDrawHandler(Me)

    End Sub

    ''' <summary>
    ''' Overrides the default windowing function such that the cust-draw handler can perform the
    ''' necessary tasks for costom drawing.
    ''' </summary>
    ''' <param name="m">Windowing message.</param>
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' If a message arrives before the constructor assigns the handler, the check below
        ' lets it pass straight to the base class.
        Dim messageHandled As Boolean = False

        '
        ' If the cust-draw handler is available, give it the opportunity
        ' to assess actions relative to Microsoft specific custom draw
        ' mechanisms in all of their stages...
        '
        If (Not (m_custDrawHandler) Is Nothing) Then
            Me.m_custDrawHandler.HandleReflectedCustDrawMessage(m)
            messageHandled = Me.m_custDrawHandler.MessageHandled
        End If

        '
        ' If the message was not handled, allow the original windowing pattern
        ' to be executed...
        '
        If (messageHandled = False) Then
            ' When the custom-draw path reports handled, the base ListView never sees the
            ' message. Its result is then only what the handler put in msg.Result.
            MyBase.WndProc(m)
        End If
    End Sub


    Event OnPrePaint(ByRef newValue As Integer, ByRef handled As Boolean, ByVal idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW) Implements ICustomDraw.OnPrePaint
    ''' <summary>
    ''' Handlers may change newValue and handled through ByRef. The final newValue becomes the
    ''' draw flags for this stage.
    ''' </summary>
    Public Function fOnPrePaint(ByRef handled As Boolean, ByVal idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW) As Integer Implements ICustomDraw.fOnPrePaint
        ' Pre-paint defaults to CDRF_NOTIFYITEMDRAW because the control only sends item-stage
        ' notifications when the pre-paint reply asks for them. Returning CDRF_DODEFAULT here
        ' would stop fOnItemPrePaint and its event from ever firing.
        Dim newValue As Integer = Win32.CDRF_NOTIFYITEMDRAW
        RaiseEvent OnPrePaint(newValue, handled, idCtrl, nmcd)
        Return newValue
    End Function

    Event OnPostPaint(ByRef newValue As Integer, ByRef handled As Boolean, ByVal idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW) Implements ICustomDraw.OnPostPaint
    Public Function fOnPostPaint(ByRef handled As Boolean, ByVal idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW) As Integer Implements ICustomDraw.fOnPostPaint
        ' After painting, no further notification is requested unless a handler changes
        ' newValue.
        Dim newValue As Integer = Win32.CDRF_DODEFAULT
        RaiseEvent OnPostPaint(newValue, handled, idCtrl, nmcd)
        Return newValue
    End Function

    ''' <summary>
    ''' The erase and item post-paint stages raise no event and always return CDRF_DODEFAULT.
    ''' </summary>
    Public Function fOnPreErase(ByRef handled As Boolean, ByVal idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW) As Integer Implements ICustomDraw.fOnPreErase
        Return Win32.CDRF_DODEFAULT
    End Function

    Public Function fOnPostErase(ByRef handled As Boolean, ByVal idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW) As Integer Implements ICustomDraw.fOnPostErase
        Return Win32.CDRF_DODEFAULT
    End Function

    Event OnitemPrePaint(ByRef newValue As Integer, ByRef handled As Boolean, ByVal idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW) Implements ICustomDraw.OnItemPrePaint
    Public Function fOnItemPrePaint(ByRef handled As Boolean, ByVal idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW) As Integer Implements ICustomDraw.fOnItemPrePaint
        Dim newValue As Integer = Win32.CDRF_DODEFAULT
        RaiseEvent OnitemPrePaint(newValue, handled, idCtrl, nmcd)
        Return newValue
    End Function

    Public Function fOnItemPostPaint(ByRef handled As Boolean, ByVal idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW) As Integer Implements ICustomDraw.fOnItemPostPaint
        Return Win32.CDRF_DODEFAULT
    End Function

    Public Function fOnItemPreErase(ByRef handled As Boolean, ByVal idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW) As Integer Implements ICustomDraw.fOnItemPreErase
        Return Win32.CDRF_DODEFAULT
    End Function

    Public Function fOnItemPostErase(ByRef handled As Boolean, ByVal idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW) As Integer Implements ICustomDraw.fOnItemPostErase
        Return Win32.CDRF_DODEFAULT
    End Function

    ''' <summary>
    ''' Returns the handle.
    ''' </summary>
    Public ReadOnly Property Handel() As IntPtr Implements ICustomDraw.Handel
        Get
            ' CustomDrawHandler compares this handle with the notification's hwndFrom.
            Return Me.Handle
        End Get
    End Property

#End Region


End Class

''' <summary>
''' Routes reflected NM_CUSTOMDRAW notifications to the matching ICustomDraw stage method.
''' </summary>
Public Class CustomDrawHandler

#Region "ICustomDraw"

    '
    ' Data Members
    '
    Private WithEvents m_interfaceCustDraw As ICustomDraw = Nothing
    '
    Private m_bMessageHandled As Boolean = False

    Public Sub New(ByVal interfaceCustDraw As ICustomDraw)
        MyBase.New()
        m_interfaceCustDraw = interfaceCustDraw
    End Sub

    Public ReadOnly Property MessageHandled() As Boolean
        Get
            Return Me.m_bMessageHandled
        End Get
    End Property

    Public Function HandleReflectedCustDrawMessage(ByRef msg As Message) As IntPtr
        Dim rc As IntPtr = IntPtr.Zero
        ' The flag is reset for every message, so any message that is not a matching
        ' custom-draw notification always reaches the base WndProc.
        Me.m_bMessageHandled = False
        '
        ' Determine whether this is cust draw information that we care to handle: WM_ / OCM_NOTIFY
        ' notifications with the NM_FIRST - NM_CUSTOMDRAW of the WM_ / OCM_NOTIFY.
        '
        ' Currently we observe the change of state relative to the WM_ / OCM_NOTIFY.
        '
        If (msg.Msg = Win32.WM_REFLECT + Win32.WM_NOTIFY) Then
            Dim header As Win32.NMHDR = msg.GetLParam(GetType(Win32.NMHDR))
            ' Only custom-draw notifications sent by this control's own window are taken.
            ' Because this uses And rather than AndAlso, both sides are always evaluated.
            If (header.code = Win32.NM_CUSTOMDRAW And header.hwndFrom = m_interfaceCustDraw.Handel) Then
                ' GetLParam returns a marshaled copy. Changes that handlers make to nmcd do
                ' not reach the control's native structure; only the returned flags do.
                Dim nmcd As Win32.NMCUSTOMDRAW = _
                     msg.GetLParam(GetType(Win32.NMCUSTOMDRAW))
                ' The control reads the draw flags from msg.Result. This assignment is the
                ' only way the event handlers' choices get back to it.
                msg.Result = CType( _
                      Me.OnCustomDraw( _
                      Me.m_bMessageHandled, _
                      msg.WParam.ToInt32(), nmcd), IntPtr)
            End If
        End If
        ' This always returns zero. Callers must read msg.Result and MessageHandled instead.
        Return rc
    End Function


    ''' <summary>
    ''' Here the custom draw mechanism is in fact experienced.
    ''' </summary>
    ''' <param name="handled">Was the message handled?</param>
    ''' <param name="idCtrl">Control ID</param>
    ''' <param name="nmcd">Required information for custom draw.</param>
    Private Function OnCustomDraw(ByRef handled As Boolean, _
            ByVal idCtrl As Integer, _
            ByRef nmcd As Win32.NMCUSTOMDRAW) As Integer
        ' Stages that match none of the exact values below, such as ones carrying subitem
        ' bits, fall through to CDRF_DODEFAULT.
        Dim action As Integer = Win32.CDRF_DODEFAULT
        Select Case (nmcd.dwDrawStage)
            Case Win32.CDDS_PREPAINT
                action = m_interfaceCustDraw.fOnPrePaint(handled, idCtrl, nmcd)
            Case Win32.CDDS_POSTPAINT
                action = m_interfaceCustDraw.fOnPostPaint(handled, idCtrl, nmcd)
            Case Win32.CDDS_PREERASE
                action = m_interfaceCustDraw.fOnPreErase(handled, idCtrl, nmcd)
            Case Win32.CDDS_POSTERASE
                action = m_interfaceCustDraw.fOnPostErase(handled, idCtrl, nmcd)
            Case Win32.CDDS_ITEMPREPAINT
                action = m_interfaceCustDraw.fOnItemPrePaint(handled, idCtrl, nmcd)
            Case Win32.CDDS_ITEMPOSTPAINT
                action = m_interfaceCustDraw.fOnItemPostPaint(handled, idCtrl, nmcd)
            Case Win32.CDDS_ITEMPREERASE
                action = m_interfaceCustDraw.fOnItemPreErase(handled, idCtrl, nmcd)
            Case Win32.CDDS_ITEMPOSTERASE
                action = m_interfaceCustDraw.fOnItemPostErase(handled, idCtrl, nmcd)
        End Select
        Return action
    End Function


#End Region
End Class
