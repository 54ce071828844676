''' <summary>
''' Tests Form1 by driving its controls the way a user would. MakeFolder builds a fresh temporary
''' folder of zero-filled files. ShowForm opens the form on two folders. Item finds a list row by
''' its text, and the tests then check that row's subitems and colour. MessageBoxesShown counts and
''' closes dialogs, so that tests which raise a message box do not block. CompareTwoFiles calls the
''' form's comparison method directly on a form that is never shown.
''' </summary>
Public Class Form1Tests

    Private Shared Function MakeFolder(ByVal ParamArray sizes() As Object) As String
        ' sizes holds pairs of a file name and its length in bytes.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        ' The arguments must come in pairs; an odd count would index past the end of sizes.
        For i As Integer = 0 To sizes.Length - 1 Step 2
            ' The array bound is the length minus one, so 10 gives 10 zero bytes and 0 gives an
            ' empty file.
            File.WriteAllBytes(Path.Combine(folder, sizes(i)), New Byte(sizes(i + 1) - 1) {})
        Next
        Return folder
    End Function

    ' Shows Form1 as the program does, so that Form1_Load lists both folders.
    Private Shared Function ShowForm(ByVal left As String, ByVal right As String) As Form1
        Dim form As New Form1()
        ' Searching all children finds the box inside nested containers, and the (0) index throws
        ' if no control has that name.
        form.Controls.Find("txtFolderOne", True)(0).Text = left
        form.Controls.Find("txtFolderTwo", True)(0).Text = right
        form.Show()
        Return form
    End Function

    Private Shared Function Item(ByVal form As Form1, ByVal list As String, ByVal name As String) As ListViewItem
        ' Single throws when no row or more than one row has that text, so a missing or duplicated
        ' name fails the test.
        Return CType(form.Controls.Find(list, True)(0), ListView).Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = name)
    End Function

    ' Runs the action, closing each message box that it opens, and gives how many opened.
    Private Shared Function MessageBoxesShown(ByVal action As Action) As Integer
        Dim shown As Integer = 0
        ' The timer ticks while a message box runs its modal loop, so the box is closed and action
        ' can return.
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       ' ToList copies the open forms first, because closing a
                                       ' form changes Application.OpenForms during the loop.
                                       For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) Not TypeOf f Is Form1).ToList()
                                           shown += 1
                                           box.Close()
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return shown
    End Function

    Private Shared Function CompareTwoFiles(ByVal folder As String, ByVal one As String, ByVal two As String) As Boolean
        ' The form is only constructed and disposed here, never shown, so its load step does not
        ' run.
        Using form As New Form1()
            Return form.CompareTwoFiles(New FileInfo(Path.Combine(folder, one)), New FileInfo(Path.Combine(folder, two)))
        End Using
    End Function

    <Fact>
    Public Sub CompareTwoFiles_SameBytes_GivesTrue()
        Assert.True(CompareTwoFiles(MakeFolder("a", 10, "b", 10), "a", "b"))
    End Sub

    <Fact>
    Public Sub CompareTwoFiles_OneByteOtherLengthOrMissing_GivesFalse()
        Dim folder As String = MakeFolder("a", 10, "long", 11)
        ' This file is as long as "a" but its last byte differs, so only its content can make the
        ' result False.
        File.WriteAllBytes(Path.Combine(folder, "byte"), New Byte() {0, 0, 0, 0, 0, 0, 0, 0, 0, 1})
        Assert.False(CompareTwoFiles(folder, "a", "byte"))
        Assert.False(CompareTwoFiles(folder, "a", "long"))
        Assert.False(CompareTwoFiles(folder, "a", "missing"))
    End Sub

    <Fact>
    Public Sub Load_ListsUnversionedAndEmptyFiles()
        Dim folder As String = MakeFolder("data.bin", 1234, "empty.txt", 0)
        Using form As Form1 = ShowForm(folder, MakeFolder())
            Dim data As ListViewItem = Item(form, "ListVFilesOne", "data.bin")
            ' 1234 is shown with the current culture's group separator, for example "1,234" under
            ' en-US.
            Assert.Equal("1" & Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator & "234", data.SubItems(2).Text)
            Assert.Equal("?", data.SubItems(4).Text)
            Dim empty As ListViewItem = Item(form, "ListVFilesOne", "empty.txt")
            ' A zero-length file shows an empty size cell rather than "0".
            Assert.Equal("", empty.SubItems(2).Text)
            Assert.Equal("?", empty.SubItems(4).Text)
        End Using
    End Sub

    <Fact>
    Public Sub EmptyFolderBox_ShowsNotFoundMessage()
        Dim form As Form1 = Nothing
        ' The form is assigned inside the lambda, so it is still available after the dialog opened
        ' during loading has been counted.
        Assert.Equal(1, MessageBoxesShown(Sub() form = ShowForm("", MakeFolder())))
        Using form
            Assert.Equal(1, MessageBoxesShown(Sub() CType(form.Controls.Find("BtnCompareLeftfiles", True)(0), Button).PerformClick()))
        End Using
    End Sub

    <Fact>
    Public Sub CompareLeftFiles_MarksLeftListOnly()
        Dim left As String = MakeFolder("same.txt", 10, "other.txt", 10, "only.txt", 3)
        Dim right As String = MakeFolder("same.txt", 10, "other.txt", 20)
        Using form As Form1 = ShowForm(left, right)
            CType(form.Controls.Find("BtnCompareLeftfiles", True)(0), Button).PerformClick()
            Assert.Equal("OK", Item(form, "ListVFilesOne", "same.txt").SubItems(4).Text)
            Assert.Equal(Color.Green, Item(form, "ListVFilesOne", "same.txt").ForeColor)
            ' other.txt is 10 bytes on the left and 20 on the right, so it is marked " Size" in
            ' red; only.txt is absent on the right, so it is marked "No Exists" in blue.
            Assert.Equal(" Size", Item(form, "ListVFilesOne", "other.txt").SubItems(4).Text)
            Assert.Equal(Color.Red, Item(form, "ListVFilesOne", "other.txt").ForeColor)
            Assert.Equal("No Exists", Item(form, "ListVFilesOne", "only.txt").SubItems(4).Text)
            Assert.Equal(Color.Blue, Item(form, "ListVFilesOne", "only.txt").ForeColor)
            ' Comparing the left files leaves the right list at its initial "?" status.
            Assert.Equal("?", Item(form, "ListVFilesTwo", "other.txt").SubItems(4).Text)
        End Using
    End Sub

    <Fact>
    Public Sub CompareRightFiles_RebuildsRightListAgainstLeftFolder()
        Using form As Form1 = ShowForm(MakeFolder("same.txt", 10), MakeFolder("same.txt", 10, "extra.txt", 1))
            CType(form.Controls.Find("BtnCompareRightfiles", True)(0), Button).PerformClick()
            Assert.Equal("OK", Item(form, "ListVFilesTwo", "same.txt").SubItems(4).Text)
            ' extra.txt exists only in the right folder, so the right list reports it as missing
            ' from the left.
            Assert.Equal("No Exists", Item(form, "ListVFilesTwo", "extra.txt").SubItems(4).Text)
        End Using
    End Sub

End Class
