Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test steps on the one thread that owns OEMizer's forms (My.Forms is per thread), starts
''' Form1 the way the program does, and answers the modal dialogs that a step opens.
''' </summary>
Module Gui
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly formsThread As Thread = StartFormsThread()
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance

    Private Function StartFormsThread() As Thread
        Dim t As New Thread(Sub()
                                For Each [step] As Action In work.GetConsumingEnumerable()
                                    [step]()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>Runs step on the forms' thread, in a fresh working folder, and rethrows its failure.</summary>
    Public Sub Run(ByVal [step] As Action)
        Dim failure As Exception = Nothing
        Dim folder As String = Path.Combine(Path.GetTempPath(), "oemizer-test-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        Using done As New ManualResetEventSlim
            work.Add(Sub()
                         Try
                             [step]()
                         Catch ex As Exception
                             failure = ex
                         End Try
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.ToString, failure)
    End Sub

    ''' <summary>Starts Form1 as MyApplication.OnCreateMainForm makes it, and shows it.</summary>
    Public Function StartForm1(Optional ByVal zone As TimeZone = Nothing) As Form1
        OEMizer.My.MyProject.Forms.Form1 = Nothing
        Dim app As Object = OEMizer.My.MyProject.Application
        app.GetType.GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Dim main As Form1 = app.GetType.GetProperty("MainForm", Hidden).GetValue(app)
        If zone IsNot Nothing Then main.tZn = zone
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>The package folder that Create OEM writes for Form1's folder name.</summary>
    Public Function PackageFolder(ByVal f As Form1) As String
        Return Path.Combine(Environment.CurrentDirectory, "OEM", f.projectFolder.Text)
    End Function

    ''' <summary>Starts Form1 with its OEM folder in the working folder.</summary>
    Public Function StartInWorkingFolder() As Form1
        Dim f As Form1 = StartForm1()
        Module1.OEM_FOLDER = Environment.CurrentDirectory & "\OEM\"
        Return f
    End Function

    ''' <summary>Runs [step]; each modal form it opens is handed to answer once, which must close it.</summary>
    Public Function Answering(ByVal answer As Action(Of Form), ByVal [step] As Action) As List(Of Form)
        Dim seen As New List(Of Form)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.Modal AndAlso f.Visible AndAlso Not seen.Contains(f) Then
                                           seen.Add(f)
                                           answer(f)
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            [step]()
        Finally
            timer.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>The text of a message box that Answering handed on.</summary>
    Public Function MessageText(ByVal box As Form) As String
        Return box.GetType.GetField("msgbox_text", Hidden).GetValue(box)
    End Function

    ''' <summary>Answers a file dialog as its user would: types the name and presses Open.</summary>
    Public Sub ChooseFile(ByVal dialog As FileDialog, ByVal fileName As String)
        CType(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(dialog), ComboBox).Text = fileName
        CType(GetType(FileDialog).GetField("openSaveButton", Hidden).GetValue(dialog), Button).PerformClick()
    End Sub

    ''' <summary>Raises a control's protected event method, as Windows Forms does for a user's act.</summary>
    Public Sub Raise(ByVal target As Control, ByVal onEvent As String, ByVal args As EventArgs)
        GetType(Control).GetMethod(onEvent, Hidden).Invoke(target, New Object() {args})
    End Sub

    ''' <summary>Drops files on a control.</summary>
    Public Sub DropFiles(ByVal target As Control, ByVal ParamArray files() As String)
        Dim data As New DataObject(DataFormats.FileDrop, files)
        Raise(target, "OnDragDrop", New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub

    ''' <summary>Selects one item of a list view, as a click does.</summary>
    Public Sub SelectOnly(ByVal list As ListView, ByVal ParamArray indices() As Integer)
        list.SelectedItems.Clear()
        For Each i As Integer In indices
            list.Items(i).Selected = True
        Next
        Application.DoEvents()
    End Sub
End Module
