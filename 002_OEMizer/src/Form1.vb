' Declares a partial Windows Forms form with public fields for a time zone, a version string and a
' compile-time debug flag, plus WithEvents references to labels, combo boxes, text boxes, a list
' view with two column headers, check boxes, link labels, a button, a panel and a menu item; every
' field starts as Nothing until assigned.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' There is no initializer, so this stays Nothing until assigned, and any code reading it
    ''' earlier must allow for that.
    ''' </summary>
    Public tZn As TimeZone
    Public version As String
    ''' <summary>
    ''' Because this is a Const, its value is fixed at build time, so debug behaviour is switched by
    ''' editing it and rebuilding, never at run time.
    ''' </summary>
    Public Const debug As Boolean = False
#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses bind to these controls, and assigning a
    ''' different control to one of these fields moves those handlers onto the new object.
    ''' </summary>
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents popFullName As System.Windows.Forms.TextBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents exMailAttachments As System.Windows.Forms.ComboBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents exBodyTruncation As System.Windows.Forms.ComboBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents exPeakFrequency As System.Windows.Forms.ComboBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents exMailBodyTruncation As System.Windows.Forms.ComboBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents setSound As System.Windows.Forms.ComboBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents saveSound As System.Windows.Forms.Button
    Friend WithEvents eventLabel As System.Windows.Forms.Label
    Friend WithEvents soundList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents setIndividualSounds As System.Windows.Forms.CheckBox
    Friend WithEvents provxmlPanel As System.Windows.Forms.Panel
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents provBox As System.Windows.Forms.TextBox
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents provWM6 As System.Windows.Forms.LinkLabel
    Friend WithEvents provWM5 As System.Windows.Forms.LinkLabel
    Friend WithEvents securityAppInstall As System.Windows.Forms.CheckBox
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
#End Region

End Class
