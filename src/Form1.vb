' Lists the top-level files of two folders side by side in two list views. Each row shows the
' name, file version, size, last-write date and a fifth status column. Loading the form, pressing
' Enter in a folder box, or choosing a folder refills that side through UpdateFileList, which puts
' "?" in the status column. The compare buttons refill one side through CompareFilesInTwoFolders,
' which looks up each file by name in the other folder and fills in the status. CompareTwoFiles
' checks whether two files are identical byte for byte.
Imports System.IO

Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateFileListTwo()
        UpdateFileListOne()
    End Sub

    ''' <summary>
    ''' The list is cleared only after the directory is found, so a bad path leaves the old rows in
    ''' place and shows a message box. Callers pass the text box string as DirectoryName.
    ''' </summary>
    Private Sub UpdateFileList(ByVal objListView As ListView, ByVal DirectoryName As Object)
        If Directory.Exists(DirectoryName) Then
            Dim dirInfo As New DirectoryInfo(DirectoryName)
            Dim dirFiles() As FileInfo
            dirFiles = dirInfo.GetFiles("*.*", SearchOption.TopDirectoryOnly)
            objListView.Items.Clear()
            For Each fileI As FileInfo In dirFiles
                With objListView.Items.Add(fileI.Name)
                    'http://www.csharp-station.com/Tutorials/lesson12.aspx
                    Dim objFileVersion As FileVersionInfo = FileVersionInfo.GetVersionInfo(fileI.FullName)
                    .SubItems.Add(objFileVersion.FileVersion)
                    ' Uses a grouped size format, so 1234567 becomes "1,234,567" with the
                    ' culture's separator. A zero-length file shows an empty cell because the #
                    ' placeholders drop a lone zero.
                    .SubItems.Add(fileI.Length.ToString("#,#"))
                    .SubItems.Add(fileI.LastWriteTime.ToShortDateString)
                    ' The placeholder keeps five subitems per row, the same column layout that the
                    ' compare view fills.
                    .SubItems.Add("?")
                End With
            Next
        Else
            MsgBox("'" & DirectoryName & "' directory doesnt exist", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub UpdateFileListOne()
        UpdateFileList(ListVFilesOne, txtFolderOne.Text)
    End Sub

    Private Sub UpdateFileListTwo()
        UpdateFileList(ListVFilesTwo, txtFolderTwo.Text)
    End Sub


    Private Sub txtFolderOne_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFolderOne.KeyPress
        ' Typing only reloads when Enter is pressed.
        If Asc(e.KeyChar) = Keys.Enter Then
            UpdateFileListOne()
        End If
    End Sub

    Private Sub txtFolderTwo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFolderTwo.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            UpdateFileListTwo()
        End If
    End Sub

    Private Sub BtnChooseFolderOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChooseFolderOne.Click
        ' http://www.homeandlearn.co.uk/NET/nets11p3.html
        FolderBrowserDialog1.SelectedPath = txtFolderOne.Text
        ' Both buttons share one dialog, so it is seeded with this side's text first; otherwise it
        ' would open at the other side's last pick. On Cancel, neither the text box nor the list
        ' changes.
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtFolderOne.Text = FolderBrowserDialog1.SelectedPath
            UpdateFileListOne()
        End If
    End Sub

    Private Sub BtnChooseFolderTwo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChooseFolderTwo.Click
        ' http://www.homeandlearn.co.uk/NET/nets11p3.html
        FolderBrowserDialog1.SelectedPath = txtFolderTwo.Text
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtFolderTwo.Text = FolderBrowserDialog1.SelectedPath
            UpdateFileListTwo()
        End If
    End Sub

    Private Sub ListVFilesTwo_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListVFilesTwo.SizeChanged
        ' Column 0 takes whatever width is left after the other four columns and a 25-pixel
        ' margin. For example, a width of 600 with columns of 80, 70, 80 and 60 gives 600 - 290 -
        ' 25 = 285.
        ListVFilesTwo.Columns(0).Width = ListVFilesTwo.Width - ListVFilesTwo.Columns(1).Width - ListVFilesTwo.Columns(2).Width - ListVFilesTwo.Columns(3).Width - ListVFilesTwo.Columns(4).Width - 25
    End Sub

    Private Sub ListVFilesOne_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListVFilesOne.SizeChanged
        ListVFilesOne.Columns(0).Width = ListVFilesOne.Width - ListVFilesOne.Columns(1).Width - ListVFilesOne.Columns(2).Width - ListVFilesOne.Columns(3).Width - ListVFilesOne.Columns(4).Width - 25
    End Sub

    Private Sub BtnCompareRightfiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCompareRightfiles.Click
        ' rigth files x Left files
        CompareFilesInTwoFolders(txtFolderTwo.Text, ListVFilesTwo, txtFolderOne.Text)
    End Sub

    Private Sub BtnCompareLeftfiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCompareLeftfiles.Click
        ' left files x Right files 
        CompareFilesInTwoFolders(txtFolderOne.Text, ListVFilesOne, txtFolderTwo.Text)
    End Sub

    Private Sub CompareFilesInTwoFolders(ByVal DirectoryNameOne As String, ByVal objListViewOne As ListView, ByVal DirectoryNameTwo As String)
        If Directory.Exists(DirectoryNameOne) Then
            Dim dirInfoOne As New DirectoryInfo(DirectoryNameOne)
            Dim dirFilesOne() As FileInfo
            dirFilesOne = dirInfoOne.GetFiles("*.*", SearchOption.TopDirectoryOnly)
            objListViewOne.Items.Clear()
            For Each fileIOne As FileInfo In dirFilesOne
                With objListViewOne.Items.Add(fileIOne.Name)
                    'http://www.csharp-station.com/Tutorials/lesson12.aspx
                    Dim objFileVersionOne As FileVersionInfo = FileVersionInfo.GetVersionInfo(fileIOne.FullName)
                    .SubItems.Add(objFileVersionOne.FileVersion)
                    .SubItems.Add(fileIOne.Length.ToString("#,#"))
                    .SubItems.Add(fileIOne.LastWriteTime.ToShortDateString)
                    ' Files are matched only by name, in the top level of the other folder, using
                    ' a path joined with a backslash.
                    Dim fileExist As Boolean = File.Exists(DirectoryNameTwo & "\" & fileIOne.Name)
                    Dim fileSizesEqual As Boolean = False
                    Dim fileVersionsEqual As Boolean = False
                    If fileExist Then
                        Dim objFileInfoTwo As New FileInfo(DirectoryNameTwo & "\" & fileIOne.Name)
                        fileSizesEqual = fileIOne.Length = objFileInfoTwo.Length
                        Dim objFileVersionTwo As FileVersionInfo = FileVersionInfo.GetVersionInfo(objFileInfoTwo.FullName)
                        ' VB string equality treats Nothing as empty, so two files that both lack
                        ' version info count as equal.
                        fileVersionsEqual = objFileVersionOne.FileVersion = objFileVersionTwo.FileVersion
                        Dim Diff As String = ""
                        If Not fileVersionsEqual Then Diff = "Version"
                        ' With both checks failing, Diff is "Version Size". With only the size
                        ' differing, it is " Size", with a leading space.
                        If Not fileSizesEqual Then Diff = Diff & " Size"
                        If Diff = "" Then
                            .SubItems.Add("OK")
                            ' SubItems(0) is the item's own name cell, so the colour marks the
                            ' row: green when it matches, red when it differs, blue when the file
                            ' is missing from the other folder.
                            .SubItems(0).ForeColor = Color.Green
                        Else
                            .SubItems.Add(Diff)
                            .SubItems(0).ForeColor = Color.Red
                        End If
                    Else
                        .SubItems.Add("No Exists")
                        .SubItems(0).ForeColor = Color.Blue
                    End If
                End With
            Next
        Else
            MsgBox("'" & DirectoryNameOne & "' directory doesnt exist", MsgBoxStyle.Critical)
        End If
    End Sub


    ''' <summary>
    ''' Returns False when either file is missing or their lengths differ. Otherwise it reads both
    ''' files one byte at a time until the bytes differ or the end is reached.
    ''' </summary>
    Public Function CompareTwoFiles(ByVal objFileOne As FileInfo, ByVal objFileTwo As FileInfo) As Boolean
        Dim fstream1 As FileStream
        Dim fstream2 As FileStream = Nothing
        Dim byte1, byte2 As Integer
        Dim filesEqual As Boolean = False
        If (objFileOne.Exists) And (objFileTwo.Exists) Then
            fstream1 = objFileOne.OpenRead
            Try
                ' The second file is opened inside Try, so the first stream is still closed if
                ' this open fails.
                fstream2 = objFileTwo.OpenRead
                If fstream1.Length = fstream2.Length Then
                    Do
                        byte1 = fstream1.ReadByte()
                        byte2 = fstream2.ReadByte()
                    Loop While (byte1 = byte2) And (byte1 <> -1)
                    ' Both lengths are equal, so both reads hit -1 together at the end. The result
                    ' is True only when the loop stopped at end-of-stream rather than at a
                    ' mismatched byte.
                    filesEqual = (byte1 = -1) And (byte2 = -1)
                End If
            Finally
                fstream1.Close()
                If fstream2 IsNot Nothing Then fstream2.Close()
            End Try
        End If
        Return filesEqual
    End Function

End Class
