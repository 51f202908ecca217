''' <summary>
''' A control that takes Microsoft's custom-draw notifications: CustomDrawHandler calls the stage
''' method that matches the notification's draw stage, and compares Handel with the sender.
''' </summary>
Public Interface ICustomDraw
    ''' <summary>
    ''' Handlers get newValue already holding the stage's default flags, 32 (CDRF_NOTIFYITEMDRAW)
    ''' for prepaint in the tests, and may overwrite it; setting handled to True stops the
    ''' notification from reaching the base ListView.
    ''' </summary>
    Event OnPrePaint(ByRef newValue As Integer, ByRef handled As Boolean, ByVal idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW)
    Event OnPostPaint(ByRef newValue As Integer, ByRef handled As Boolean, ByVal idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW)
    Event OnItemPrePaint(ByRef newValue As Integer, ByRef handled As Boolean, ByVal idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW)

    ''' <summary>
    ''' Each stage function returns the flags that end up in the message's Result, and reports
    ''' through handled whether the notification was consumed; when no handler changes them,
    ''' prepaint returns CDRF_NOTIFYITEMDRAW and every other stage CDRF_DODEFAULT, as the tests
    ''' check.
    ''' </summary>
    Function fOnPrePaint(ByRef handled As Boolean, ByVal idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW) As Integer
    Function fOnPostPaint(ByRef handled As Boolean, ByVal idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW) As Integer
    Function fOnPreErase(ByRef handled As Boolean, ByVal idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW) As Integer
    Function fOnPostErase(ByRef handled As Boolean, ByVal idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW) As Integer
    Function fOnItemPrePaint(ByRef handled As Boolean, ByVal idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW) As Integer
    Function fOnItemPostPaint(ByRef handled As Boolean, ByVal idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW) As Integer
    Function fOnItemPreErase(ByRef handled As Boolean, ByVal idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW) As Integer
    Function fOnItemPostErase(ByRef handled As Boolean, ByVal idCtrl As Integer, ByRef nmcd As Win32.NMCUSTOMDRAW) As Integer

    ReadOnly Property Handel() As IntPtr
End Interface
