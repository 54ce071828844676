<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.DirectorySearcher1 = New System.DirectoryServices.DirectorySearcher()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.BtnCompareLeftfiles = New System.Windows.Forms.Button()
        Me.ListVFilesOne = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtFolderOne = New System.Windows.Forms.TextBox()
        Me.BtnChooseFolderOne = New System.Windows.Forms.Button()
        Me.BtnCompareRightfiles = New System.Windows.Forms.Button()
        Me.ListVFilesTwo = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtFolderTwo = New System.Windows.Forms.TextBox()
        Me.BtnChooseFolderTwo = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DirectorySearcher1
        '
        Me.DirectorySearcher1.ClientTimeout = System.TimeSpan.Parse("-00:00:01")
        Me.DirectorySearcher1.ServerPageTimeLimit = System.TimeSpan.Parse("-00:00:01")
        Me.DirectorySearcher1.ServerTimeLimit = System.TimeSpan.Parse("-00:00:01")
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.BtnCompareLeftfiles)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ListVFilesOne)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtFolderOne)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BtnChooseFolderOne)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.BtnCompareRightfiles)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ListVFilesTwo)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtFolderTwo)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BtnChooseFolderTwo)
        Me.SplitContainer1.Size = New System.Drawing.Size(896, 446)
        Me.SplitContainer1.SplitterDistance = 450
        Me.SplitContainer1.TabIndex = 14
        '
        'BtnCompareLeftfiles
        '
        Me.BtnCompareLeftfiles.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCompareLeftfiles.Location = New System.Drawing.Point(307, 412)
        Me.BtnCompareLeftfiles.Name = "BtnCompareLeftfiles"
        Me.BtnCompareLeftfiles.Size = New System.Drawing.Size(140, 25)
        Me.BtnCompareLeftfiles.TabIndex = 16
        Me.BtnCompareLeftfiles.Text = "Compare with left files ->"
        Me.BtnCompareLeftfiles.UseVisualStyleBackColor = True
        '
        'ListVFilesOne
        '
        Me.ListVFilesOne.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListVFilesOne.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader9})
        Me.ListVFilesOne.Location = New System.Drawing.Point(3, 41)
        Me.ListVFilesOne.Name = "ListVFilesOne"
        Me.ListVFilesOne.Size = New System.Drawing.Size(444, 365)
        Me.ListVFilesOne.TabIndex = 15
        Me.ListVFilesOne.UseCompatibleStateImageBehavior = False
        Me.ListVFilesOne.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Name"
        Me.ColumnHeader1.Width = 85
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Version"
        Me.ColumnHeader2.Width = 85
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Size"
        Me.ColumnHeader3.Width = 85
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Date"
        Me.ColumnHeader4.Width = 75
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Status"
        Me.ColumnHeader9.Width = 80
        '
        'txtFolderOne
        '
        Me.txtFolderOne.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFolderOne.Location = New System.Drawing.Point(3, 12)
        Me.txtFolderOne.Name = "txtFolderOne"
        Me.txtFolderOne.Size = New System.Drawing.Size(378, 20)
        Me.txtFolderOne.TabIndex = 14
        Me.txtFolderOne.Text = "C:\"
        '
        'BtnChooseFolderOne
        '
        Me.BtnChooseFolderOne.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnChooseFolderOne.Location = New System.Drawing.Point(387, 12)
        Me.BtnChooseFolderOne.Name = "BtnChooseFolderOne"
        Me.BtnChooseFolderOne.Size = New System.Drawing.Size(60, 23)
        Me.BtnChooseFolderOne.TabIndex = 13
        Me.BtnChooseFolderOne.Text = "Browse..."
        Me.BtnChooseFolderOne.UseVisualStyleBackColor = True
        '
        'BtnCompareRightfiles
        '
        Me.BtnCompareRightfiles.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnCompareRightfiles.Location = New System.Drawing.Point(3, 412)
        Me.BtnCompareRightfiles.Name = "BtnCompareRightfiles"
        Me.BtnCompareRightfiles.Size = New System.Drawing.Size(140, 25)
        Me.BtnCompareRightfiles.TabIndex = 17
        Me.BtnCompareRightfiles.Text = "<- Compare with right files"
        Me.BtnCompareRightfiles.UseVisualStyleBackColor = True
        '
        'ListVFilesTwo
        '
        Me.ListVFilesTwo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListVFilesTwo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader10})
        Me.ListVFilesTwo.Location = New System.Drawing.Point(3, 41)
        Me.ListVFilesTwo.Name = "ListVFilesTwo"
        Me.ListVFilesTwo.Size = New System.Drawing.Size(436, 365)
        Me.ListVFilesTwo.TabIndex = 16
        Me.ListVFilesTwo.UseCompatibleStateImageBehavior = False
        Me.ListVFilesTwo.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Name"
        Me.ColumnHeader5.Width = 56
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Version"
        Me.ColumnHeader6.Width = 85
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Size"
        Me.ColumnHeader7.Width = 85
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Date"
        Me.ColumnHeader8.Width = 70
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Status"
        Me.ColumnHeader10.Width = 80
        '
        'txtFolderTwo
        '
        Me.txtFolderTwo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFolderTwo.Location = New System.Drawing.Point(3, 14)
        Me.txtFolderTwo.Name = "txtFolderTwo"
        Me.txtFolderTwo.Size = New System.Drawing.Size(370, 20)
        Me.txtFolderTwo.TabIndex = 15
        Me.txtFolderTwo.Text = "C:\"
        '
        'BtnChooseFolderTwo
        '
        Me.BtnChooseFolderTwo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnChooseFolderTwo.Location = New System.Drawing.Point(379, 12)
        Me.BtnChooseFolderTwo.Name = "BtnChooseFolderTwo"
        Me.BtnChooseFolderTwo.Size = New System.Drawing.Size(60, 23)
        Me.BtnChooseFolderTwo.TabIndex = 14
        Me.BtnChooseFolderTwo.Text = "Browse..."
        Me.BtnChooseFolderTwo.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "asterix.ico")
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(896, 446)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "Form1"
        Me.Text = "Compare files of two folders v.0.0.1"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents DirectorySearcher1 As System.DirectoryServices.DirectorySearcher
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ListVFilesOne As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtFolderOne As System.Windows.Forms.TextBox
    Friend WithEvents BtnChooseFolderOne As System.Windows.Forms.Button
    Friend WithEvents ListVFilesTwo As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtFolderTwo As System.Windows.Forms.TextBox
    Friend WithEvents BtnChooseFolderTwo As System.Windows.Forms.Button
    Friend WithEvents BtnCompareLeftfiles As System.Windows.Forms.Button
    Friend WithEvents BtnCompareRightfiles As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader

End Class
