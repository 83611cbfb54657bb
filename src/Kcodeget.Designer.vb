<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Kcodeget
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents TXT As System.Windows.Forms.TextBox
    Public WithEvents List_cmd As System.Windows.Forms.Button
    Public WithEvents STOP_CMD As System.Windows.Forms.Button
    Public WithEvents HENKAN_CMD As System.Windows.Forms.Button
    Friend WithEvents Theme As Project1.Theme
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents DataGrid As System.Windows.Forms.DataGrid
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Kcodeget))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TXT = New System.Windows.Forms.TextBox()
        Me.List_cmd = New System.Windows.Forms.Button()
        Me.STOP_CMD = New System.Windows.Forms.Button()
        Me.HENKAN_CMD = New System.Windows.Forms.Button()
        Me.DataGrid = New System.Windows.Forms.DataGrid()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Theme = New Project1.Theme()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Name = "Label1"
        '
        'TXT
        '
        Me.TXT.AcceptsReturn = True
        Me.TXT.BackColor = System.Drawing.Color.White
        Me.TXT.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.TXT, "TXT")
        Me.TXT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TXT.Name = "TXT"
        '
        'List_cmd
        '
        Me.List_cmd.BackColor = System.Drawing.SystemColors.Control
        Me.List_cmd.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.List_cmd, "List_cmd")
        Me.List_cmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.List_cmd.Name = "List_cmd"
        Me.List_cmd.UseVisualStyleBackColor = False
        '
        'STOP_CMD
        '
        Me.STOP_CMD.BackColor = System.Drawing.SystemColors.Control
        Me.STOP_CMD.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.STOP_CMD, "STOP_CMD")
        Me.STOP_CMD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.STOP_CMD.Name = "STOP_CMD"
        Me.STOP_CMD.UseVisualStyleBackColor = False
        '
        'HENKAN_CMD
        '
        Me.HENKAN_CMD.BackColor = System.Drawing.SystemColors.Control
        Me.HENKAN_CMD.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.HENKAN_CMD, "HENKAN_CMD")
        Me.HENKAN_CMD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HENKAN_CMD.Name = "HENKAN_CMD"
        Me.HENKAN_CMD.UseVisualStyleBackColor = False
        '
        'DataGrid
        '
        Me.DataGrid.AllowSorting = False
        resources.ApplyResources(Me.DataGrid, "DataGrid")
        Me.DataGrid.CaptionVisible = False
        Me.DataGrid.DataMember = ""
        Me.DataGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.RowHeadersVisible = False
        '
        'ToolTip
        '
        '
        'Theme
        '
        Me.Theme.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(243, Byte), Integer))
        resources.ApplyResources(Me.Theme, "Theme")
        Me.Theme.MaxButton = True
        Me.Theme.MinButton = True
        Me.Theme.Name = "Theme"
        '
        'Kcodeget
        '
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.ControlBox = False
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.TXT)
        Me.Controls.Add(Me.List_cmd)
        Me.Controls.Add(Me.STOP_CMD)
        Me.Controls.Add(Me.HENKAN_CMD)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Theme)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Kcodeget"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(193, Byte), Integer))
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
