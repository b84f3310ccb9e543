<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Refresh_List = New System.Windows.Forms.Button
        Me.ProList = New System.Windows.Forms.ListView
        Me.Process = New System.Windows.Forms.ColumnHeader
        Me.ID = New System.Windows.Forms.ColumnHeader
        Me.Path = New System.Windows.Forms.ColumnHeader
        Me.ParentProcessId = New System.Windows.Forms.ColumnHeader
        Me.ParentProName = New System.Windows.Forms.ColumnHeader
        Me.ThreadCount = New System.Windows.Forms.ColumnHeader
        Me.Priority = New System.Windows.Forms.ColumnHeader
        Me.Processor_Time = New System.Windows.Forms.ColumnHeader
        Me.PageFileSize = New System.Windows.Forms.ColumnHeader
        Me.PageFaults = New System.Windows.Forms.ColumnHeader
        Me.WorkingSetSize = New System.Windows.Forms.ColumnHeader
        Me.CreationDate = New System.Windows.Forms.ColumnHeader
        Me.Caption_o = New System.Windows.Forms.ColumnHeader
        Me.CreationClassName = New System.Windows.Forms.ColumnHeader
        Me.CSCreationClassName = New System.Windows.Forms.ColumnHeader
        Me.CSName = New System.Windows.Forms.ColumnHeader
        Me.Description = New System.Windows.Forms.ColumnHeader
        Me.Handle_O = New System.Windows.Forms.ColumnHeader
        Me.HandleCount = New System.Windows.Forms.ColumnHeader
        Me.InstallDate = New System.Windows.Forms.ColumnHeader
        Me.KernelModeTime = New System.Windows.Forms.ColumnHeader
        Me.MaximumWorkingSetSize = New System.Windows.Forms.ColumnHeader
        Me.MinimumWorkingSetSize = New System.Windows.Forms.ColumnHeader
        Me.Name_O = New System.Windows.Forms.ColumnHeader
        Me.OSCreationClassName = New System.Windows.Forms.ColumnHeader
        Me.OSName = New System.Windows.Forms.ColumnHeader
        Me.OtherOperationCount = New System.Windows.Forms.ColumnHeader
        Me.OtherTransferCount = New System.Windows.Forms.ColumnHeader
        Me.PeakPageFileUsage = New System.Windows.Forms.ColumnHeader
        Me.PeakVirtualSize = New System.Windows.Forms.ColumnHeader
        Me.PeakWorkingSetSize = New System.Windows.Forms.ColumnHeader
        Me.PrivatePageCount = New System.Windows.Forms.ColumnHeader
        Me.QuotaNonPagedPoolUsage = New System.Windows.Forms.ColumnHeader
        Me.QuotaPagedPoolUsage = New System.Windows.Forms.ColumnHeader
        Me.QuotaPeakNonPagedPoolUsage = New System.Windows.Forms.ColumnHeader
        Me.QuotaPeakPagedPoolUsage = New System.Windows.Forms.ColumnHeader
        Me.ReadOperationCount = New System.Windows.Forms.ColumnHeader
        Me.ReadTransferCount = New System.Windows.Forms.ColumnHeader
        Me.SessionId = New System.Windows.Forms.ColumnHeader
        Me.Status = New System.Windows.Forms.ColumnHeader
        Me.UserModeTime = New System.Windows.Forms.ColumnHeader
        Me.VirtualSize = New System.Windows.Forms.ColumnHeader
        Me.WindowsVersion_O = New System.Windows.Forms.ColumnHeader
        Me.WriteOperationCount = New System.Windows.Forms.ColumnHeader
        Me.WriteTransferCount = New System.Windows.Forms.ColumnHeader
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Kill_Process = New System.Windows.Forms.Button
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Proc_Count = New System.Windows.Forms.TextBox
        Me.AllowDoubleClickTermination = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.KillCheckedProcess = New System.Windows.Forms.Button
        Me.EnableProcessFilter = New System.Windows.Forms.CheckBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.ShowDetail = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.KillEventListBox = New System.Windows.Forms.ListBox
        Me.CLRList = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Refresh_List
        '
        Me.Refresh_List.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Refresh_List.Location = New System.Drawing.Point(177, 300)
        Me.Refresh_List.Name = "Refresh_List"
        Me.Refresh_List.Size = New System.Drawing.Size(141, 23)
        Me.Refresh_List.TabIndex = 0
        Me.Refresh_List.Text = "Refresh List"
        Me.ToolTip1.SetToolTip(Me.Refresh_List, "Click To refresh the process List.")
        Me.Refresh_List.UseVisualStyleBackColor = True
        '
        'ProList
        '
        Me.ProList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProList.CheckBoxes = True
        Me.ProList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Process, Me.ID, Me.Path, Me.ParentProcessId, Me.ParentProName, Me.ThreadCount, Me.Priority, Me.Processor_Time, Me.PageFileSize, Me.PageFaults, Me.WorkingSetSize, Me.CreationDate, Me.Caption_o, Me.CreationClassName, Me.CSCreationClassName, Me.CSName, Me.Description, Me.Handle_O, Me.HandleCount, Me.InstallDate, Me.KernelModeTime, Me.MaximumWorkingSetSize, Me.MinimumWorkingSetSize, Me.Name_O, Me.OSCreationClassName, Me.OSName, Me.OtherOperationCount, Me.OtherTransferCount, Me.PeakPageFileUsage, Me.PeakVirtualSize, Me.PeakWorkingSetSize, Me.PrivatePageCount, Me.QuotaNonPagedPoolUsage, Me.QuotaPagedPoolUsage, Me.QuotaPeakNonPagedPoolUsage, Me.QuotaPeakPagedPoolUsage, Me.ReadOperationCount, Me.ReadTransferCount, Me.SessionId, Me.Status, Me.UserModeTime, Me.VirtualSize, Me.WindowsVersion_O, Me.WriteOperationCount, Me.WriteTransferCount})
        Me.ProList.FullRowSelect = True
        Me.ProList.Location = New System.Drawing.Point(3, 3)
        Me.ProList.MultiSelect = False
        Me.ProList.Name = "ProList"
        Me.ProList.Size = New System.Drawing.Size(714, 291)
        Me.ProList.SmallImageList = Me.ImageList2
        Me.ProList.TabIndex = 1
        Me.ProList.UseCompatibleStateImageBehavior = False
        Me.ProList.View = System.Windows.Forms.View.Details
        '
        'Process
        '
        Me.Process.Text = "Process"
        Me.Process.Width = 100
        '
        'ID
        '
        Me.ID.Text = "ID"
        Me.ID.Width = 46
        '
        'Path
        '
        Me.Path.Text = "Path"
        Me.Path.Width = 198
        '
        'ParentProcessId
        '
        Me.ParentProcessId.Text = "ParentProcessId"
        Me.ParentProcessId.Width = 98
        '
        'ParentProName
        '
        Me.ParentProName.Text = "ParentProName"
        Me.ParentProName.Width = 92
        '
        'ThreadCount
        '
        Me.ThreadCount.Text = "ThreadCount"
        Me.ThreadCount.Width = 61
        '
        'Priority
        '
        Me.Priority.Text = "Priority"
        '
        'Processor_Time
        '
        Me.Processor_Time.Text = "Processor Time"
        Me.Processor_Time.Width = 90
        '
        'PageFileSize
        '
        Me.PageFileSize.Text = "Page File Size"
        Me.PageFileSize.Width = 92
        '
        'PageFaults
        '
        Me.PageFaults.Text = "Page Faults"
        Me.PageFaults.Width = 76
        '
        'WorkingSetSize
        '
        Me.WorkingSetSize.Text = "WorkingSetSize"
        Me.WorkingSetSize.Width = 99
        '
        'CreationDate
        '
        Me.CreationDate.Text = "CreationDate"
        Me.CreationDate.Width = 150
        '
        'Caption_o
        '
        Me.Caption_o.Text = "Caption"
        '
        'CreationClassName
        '
        Me.CreationClassName.Text = "CreationClassName"
        '
        'CSCreationClassName
        '
        Me.CSCreationClassName.Text = "CSCreationClassName"
        '
        'CSName
        '
        Me.CSName.Text = "CSName"
        '
        'Description
        '
        Me.Description.Text = "Description"
        '
        'Handle_O
        '
        Me.Handle_O.Text = "Handle"
        '
        'HandleCount
        '
        Me.HandleCount.Text = "HandleCount"
        '
        'InstallDate
        '
        Me.InstallDate.Text = "InstallDate"
        '
        'KernelModeTime
        '
        Me.KernelModeTime.Text = "KernelModeTime"
        '
        'MaximumWorkingSetSize
        '
        Me.MaximumWorkingSetSize.Text = "MaximumWorkingSetSize"
        '
        'MinimumWorkingSetSize
        '
        Me.MinimumWorkingSetSize.Text = "MinimumWorkingSetSize"
        '
        'Name_O
        '
        Me.Name_O.Text = "Name"
        '
        'OSCreationClassName
        '
        Me.OSCreationClassName.Text = "OSCreationClassName"
        '
        'OSName
        '
        Me.OSName.Text = "OSName"
        '
        'OtherOperationCount
        '
        Me.OtherOperationCount.Text = "OtherOperationCount"
        '
        'OtherTransferCount
        '
        Me.OtherTransferCount.Text = "OtherTransferCount"
        '
        'PeakPageFileUsage
        '
        Me.PeakPageFileUsage.Text = "PeakPageFileUsage"
        '
        'PeakVirtualSize
        '
        Me.PeakVirtualSize.Text = "PeakVirtualSize"
        '
        'PeakWorkingSetSize
        '
        Me.PeakWorkingSetSize.Text = "PeakWorkingSetSize"
        '
        'PrivatePageCount
        '
        Me.PrivatePageCount.Text = "PrivatePageCount"
        '
        'QuotaNonPagedPoolUsage
        '
        Me.QuotaNonPagedPoolUsage.Text = "QuotaNonPagedPoolUsage"
        '
        'QuotaPagedPoolUsage
        '
        Me.QuotaPagedPoolUsage.Text = "QuotaPagedPoolUsage"
        '
        'QuotaPeakNonPagedPoolUsage
        '
        Me.QuotaPeakNonPagedPoolUsage.Text = "QuotaPeakNonPagedPoolUsage"
        '
        'QuotaPeakPagedPoolUsage
        '
        Me.QuotaPeakPagedPoolUsage.Text = "QuotaPeakPagedPoolUsage"
        '
        'ReadOperationCount
        '
        Me.ReadOperationCount.Text = "ReadOperationCount"
        '
        'ReadTransferCount
        '
        Me.ReadTransferCount.Text = "ReadTransferCount"
        '
        'SessionId
        '
        Me.SessionId.Text = "SessionId"
        '
        'Status
        '
        Me.Status.Text = "Status"
        '
        'UserModeTime
        '
        Me.UserModeTime.Text = "UserModeTime"
        '
        'VirtualSize
        '
        Me.VirtualSize.Text = "VirtualSize"
        '
        'WindowsVersion_O
        '
        Me.WindowsVersion_O.Text = "WindowsVersion"
        '
        'WriteOperationCount
        '
        Me.WriteOperationCount.Text = "WriteOperationCount"
        '
        'WriteTransferCount
        '
        Me.WriteTransferCount.Text = "WriteTransferCount"
        '
        'ImageList2
        '
        Me.ImageList2.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList2.ImageSize = New System.Drawing.Size(18, 18)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        '
        'Kill_Process
        '
        Me.Kill_Process.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Kill_Process.Location = New System.Drawing.Point(27, 300)
        Me.Kill_Process.Name = "Kill_Process"
        Me.Kill_Process.Size = New System.Drawing.Size(141, 23)
        Me.Kill_Process.TabIndex = 2
        Me.Kill_Process.Text = "Kill Selected Process"
        Me.ToolTip1.SetToolTip(Me.Kill_Process, "Kills Select Process.")
        Me.Kill_Process.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(348, 322)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(133, 17)
        Me.CheckBox1.TabIndex = 3
        Me.CheckBox1.Text = "Also Delete Parent File"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "Check To delete The parent file of the process." + vbCrLf + "Be carefull during " & _
                "Deletion because that can be a system file " + vbCrLf + "and deletion can generate " & _
                "a fatal ERROR . ")
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Location = New System.Drawing.Point(541, 329)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "By: Prisarex Torvovia"
        Me.ToolTip1.SetToolTip(Me.Label1, "Email: prisarexsachan@gmail.com" + vbCrLf + vbCrLf + "Click to visit Project Web.")
        '
        'Proc_Count
        '
        Me.Proc_Count.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Proc_Count.Location = New System.Drawing.Point(544, 300)
        Me.Proc_Count.Name = "Proc_Count"
        Me.Proc_Count.ReadOnly = True
        Me.Proc_Count.Size = New System.Drawing.Size(151, 20)
        Me.Proc_Count.TabIndex = 5
        Me.Proc_Count.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AllowDoubleClickTermination
        '
        Me.AllowDoubleClickTermination.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AllowDoubleClickTermination.AutoSize = True
        Me.AllowDoubleClickTermination.Location = New System.Drawing.Point(348, 303)
        Me.AllowDoubleClickTermination.Name = "AllowDoubleClickTermination"
        Me.AllowDoubleClickTermination.Size = New System.Drawing.Size(172, 17)
        Me.AllowDoubleClickTermination.TabIndex = 6
        Me.AllowDoubleClickTermination.Text = "Allow Double Click Termination"
        Me.AllowDoubleClickTermination.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(541, 342)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(171, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Email : prisarexsachan@gmail.com"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 417)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StatusStrip1.Size = New System.Drawing.Size(728, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 8
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabel1.BorderStyle = System.Windows.Forms.Border3DStyle.Raised
        Me.ToolStripStatusLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel1.Text = "Update"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 18)
        Me.ToolStripProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ToolStripProgressBar1.Visible = False
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(129, 17)
        Me.ToolStripStatusLabel2.Text = "    Collecting Informations"
        '
        'KillCheckedProcess
        '
        Me.KillCheckedProcess.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KillCheckedProcess.Location = New System.Drawing.Point(27, 329)
        Me.KillCheckedProcess.Name = "KillCheckedProcess"
        Me.KillCheckedProcess.Size = New System.Drawing.Size(141, 23)
        Me.KillCheckedProcess.TabIndex = 9
        Me.KillCheckedProcess.Text = "Kill Checked Process"
        Me.KillCheckedProcess.UseVisualStyleBackColor = True
        '
        'EnableProcessFilter
        '
        Me.EnableProcessFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EnableProcessFilter.AutoSize = True
        Me.EnableProcessFilter.Checked = True
        Me.EnableProcessFilter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EnableProcessFilter.Location = New System.Drawing.Point(348, 341)
        Me.EnableProcessFilter.Name = "EnableProcessFilter"
        Me.EnableProcessFilter.Size = New System.Drawing.Size(125, 17)
        Me.EnableProcessFilter.TabIndex = 10
        Me.EnableProcessFilter.Text = "Enable Process Filter"
        Me.EnableProcessFilter.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(0, 27)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(728, 389)
        Me.TabControl1.TabIndex = 11
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.Controls.Add(Me.ProList)
        Me.TabPage1.Controls.Add(Me.ShowDetail)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Proc_Count)
        Me.TabPage1.Controls.Add(Me.EnableProcessFilter)
        Me.TabPage1.Controls.Add(Me.CheckBox1)
        Me.TabPage1.Controls.Add(Me.AllowDoubleClickTermination)
        Me.TabPage1.Controls.Add(Me.Refresh_List)
        Me.TabPage1.Controls.Add(Me.KillCheckedProcess)
        Me.TabPage1.Controls.Add(Me.Kill_Process)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(720, 363)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Process & Detail"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ShowDetail
        '
        Me.ShowDetail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ShowDetail.AutoSize = True
        Me.ShowDetail.Location = New System.Drawing.Point(177, 335)
        Me.ShowDetail.Name = "ShowDetail"
        Me.ShowDetail.Size = New System.Drawing.Size(165, 17)
        Me.ShowDetail.TabIndex = 0
        Me.ShowDetail.Text = "Show Detail after Termination"
        Me.ShowDetail.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.SplitContainer1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(720, 363)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Detail and Options"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.KillEventListBox)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.CLRList)
        Me.SplitContainer1.Size = New System.Drawing.Size(720, 363)
        Me.SplitContainer1.SplitterDistance = 483
        Me.SplitContainer1.TabIndex = 0
        '
        'KillEventListBox
        '
        Me.KillEventListBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KillEventListBox.FormattingEnabled = True
        Me.KillEventListBox.Location = New System.Drawing.Point(10, 11)
        Me.KillEventListBox.Name = "KillEventListBox"
        Me.KillEventListBox.Size = New System.Drawing.Size(463, 342)
        Me.KillEventListBox.TabIndex = 0
        '
        'CLRList
        '
        Me.CLRList.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CLRList.Location = New System.Drawing.Point(46, 296)
        Me.CLRList.Name = "CLRList"
        Me.CLRList.Size = New System.Drawing.Size(150, 23)
        Me.CLRList.TabIndex = 1
        Me.CLRList.Text = "Clear List"
        Me.CLRList.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(728, 24)
        Me.MenuStrip1.TabIndex = 12
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(89, 20)
        Me.HelpToolStripMenuItem.Text = "Special Thanks"
        '
        'BackgroundWorker1
        '
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(728, 439)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Ultimate Process Detail & Killer 2.0.2"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Refresh_List As System.Windows.Forms.Button
    Friend WithEvents ProList As System.Windows.Forms.ListView
    Friend WithEvents Process As System.Windows.Forms.ColumnHeader
    Friend WithEvents ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents Processor_Time As System.Windows.Forms.ColumnHeader
    Friend WithEvents PageFileSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents WorkingSetSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents Path As System.Windows.Forms.ColumnHeader
    Friend WithEvents Kill_Process As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Proc_Count As System.Windows.Forms.TextBox
    Friend WithEvents CreationDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents ParentProcessId As System.Windows.Forms.ColumnHeader
    Friend WithEvents PageFaults As System.Windows.Forms.ColumnHeader
    Friend WithEvents Caption_o As System.Windows.Forms.ColumnHeader
    Friend WithEvents CreationClassName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CSCreationClassName As System.Windows.Forms.ColumnHeader
    Friend WithEvents CSName As System.Windows.Forms.ColumnHeader
    Friend WithEvents Description As System.Windows.Forms.ColumnHeader
    Friend WithEvents Handle_O As System.Windows.Forms.ColumnHeader
    Friend WithEvents HandleCount As System.Windows.Forms.ColumnHeader
    Friend WithEvents InstallDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents KernelModeTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents MaximumWorkingSetSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents MinimumWorkingSetSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents Name_O As System.Windows.Forms.ColumnHeader
    Friend WithEvents OSCreationClassName As System.Windows.Forms.ColumnHeader
    Friend WithEvents OSName As System.Windows.Forms.ColumnHeader
    Friend WithEvents OtherOperationCount As System.Windows.Forms.ColumnHeader
    Friend WithEvents OtherTransferCount As System.Windows.Forms.ColumnHeader
    Friend WithEvents PeakPageFileUsage As System.Windows.Forms.ColumnHeader
    Friend WithEvents PeakVirtualSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents PeakWorkingSetSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents Priority As System.Windows.Forms.ColumnHeader
    Friend WithEvents PrivatePageCount As System.Windows.Forms.ColumnHeader
    Friend WithEvents QuotaNonPagedPoolUsage As System.Windows.Forms.ColumnHeader
    Friend WithEvents QuotaPagedPoolUsage As System.Windows.Forms.ColumnHeader
    Friend WithEvents QuotaPeakNonPagedPoolUsage As System.Windows.Forms.ColumnHeader
    Friend WithEvents QuotaPeakPagedPoolUsage As System.Windows.Forms.ColumnHeader
    Friend WithEvents ReadOperationCount As System.Windows.Forms.ColumnHeader
    Friend WithEvents ReadTransferCount As System.Windows.Forms.ColumnHeader
    Friend WithEvents SessionId As System.Windows.Forms.ColumnHeader
    Friend WithEvents Status As System.Windows.Forms.ColumnHeader
    Friend WithEvents ThreadCount As System.Windows.Forms.ColumnHeader
    Friend WithEvents UserModeTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents VirtualSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents WindowsVersion_O As System.Windows.Forms.ColumnHeader
    Friend WithEvents WriteOperationCount As System.Windows.Forms.ColumnHeader
    Friend WithEvents WriteTransferCount As System.Windows.Forms.ColumnHeader
    Friend WithEvents ParentProName As System.Windows.Forms.ColumnHeader
    Friend WithEvents AllowDoubleClickTermination As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents KillCheckedProcess As System.Windows.Forms.Button
    Friend WithEvents EnableProcessFilter As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents KillEventListBox As System.Windows.Forms.ListBox
    Friend WithEvents ShowDetail As System.Windows.Forms.CheckBox
    Friend WithEvents CLRList As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel

End Class
