' Lists the Today item keys found in .rgu files so the user can pick some, then copies the picked
' ones into the tdyItems list on Form1. On load, it reads each .rgu file in every folder one level
' under the OEM folder beside the application folder's parent. Each key found becomes a checkable
' entry tagged "(Imported)". Either button closes the form.
Imports System.IO

Public Class todaykitchenadd

    Private Sub todaykitchenadd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim entry, rguFile As String

        addTodayList.Items.Clear()
        entry = "[HKEY_LOCAL_MACHINE\Software\Microsoft\Today\Items\"
        For Each strSubDir As String In Directory.GetDirectories(Directory.GetParent(My.Application.Info.DirectoryPath).ToString + "\OEM")
            For Each rguFile In Directory.GetFiles(strSubDir)
                If Path.GetExtension(rguFile) = ".rgu" Then
                    Dim sr As New StreamReader(rguFile)
                    Do While Not sr.EndOfStream
                        Dim line As String = sr.ReadLine()
                        line = line.Trim
                        ' The length check keeps Substring in range and the key name non-empty,
                        ' and the match is case-sensitive;
                        ' "[HKEY_LOCAL_MACHINE\Software\Microsoft\Today\Items\Clock]" yields
                        ' "Clock".
                        If line.Length > entry.Length AndAlso line.Substring(0, entry.Length) = entry Then
                            Call addToList(line.Substring(entry.Length).Replace("]", ""))
                            ' Only the first matching key in each file is listed.
                            Exit Do
                        End If
                    Loop
                    sr.Close()
                End If
            Next
        Next
    End Sub

    Private Sub addToList(ByVal instring As String)
        Dim todtemp As New ListViewItem
        todtemp.Text = instring
        todtemp.Tag = "(Imported)"
        addTodayList.Items.Add(todtemp)

    End Sub

    Private Sub AddTodayAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddTodayAdd.Click
        Dim item As ListViewItem
        For Each item In addTodayList.Items
            If item.Checked Then
                ' The item is cloned because a ListViewItem cannot belong to two ListViews at
                ' once.
                Form1.tdyItems.Items.Add(item.Clone)
            End If
        Next
        Me.Close()
    End Sub

    Private Sub addTodayCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addTodayCancel.Click
        Me.Close()
    End Sub


End Class
