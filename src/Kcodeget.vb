' Shows a form that turns each character typed into TXT into a grid row of five text columns: the
' character, its ANSI code from Asc (headed Shift-JIS), its UTF-16 code, and the JIS and kuten
' codes derived from that first code by SJis2Jis and then CVT_KUTEN. Another button copies an
' executable embedded in the assembly to a file, runs it, waits for it to close and deletes it.
' Theme is laid over the whole client area on load and on each resize, and dragging it with the
' left button moves the form.
Option Strict On
Option Explicit On
Imports System
Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Data
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.IO

Friend Class Kcodeget
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        Application.EnableVisualStyles()
        InitializeComponent()
    End Sub

    '***************************************************
    'Function    : Form_Load
    'Description : 
    'Return      : なし
    'Argument    : なし
    'Note        : なし
    '***************************************************
    Private Sub Kcodeget_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call OnStart()
    End Sub

    '***************************************************
    'Function    : OnStart
    'Description : 起動処理
    'Return      : なし
    'Argument    : なし
    'Note        : なし
    '***************************************************
    Private Sub OnStart()
        'タイトル・アイコン
        With Theme
            ' Theme is hidden while it is stretched to the full client rectangle and SethWndRgn is
            ' called with this form, then shown again; the form caption copies Theme's text.
            .Text = Space(3) & "漢字コード変換 【漢字くん】 For VB2017"
            Me.Text = .Text
            .Visible = False
            .Top = 0
            .Left = 0
            .Height = ClientRectangle.Height
            .Width = ClientRectangle.Width
            .SethWndRgn(Me)
            .Visible = True
        End With

    End Sub
    ''' <summary>
    ''' Holds the five column names; HENKAN_CMD_Click also passes this array to LoadDataRow, so each
    ''' new row starts with these header texts before its cells are overwritten.
    ''' </summary>
    Private ReadOnly Strar(4) As String
    'リソースの読込・・・・・
    Protected Friend Function LoadResource(ByVal ResourceName As String) As MemoryStream
        ' 指定した名前のリソースをStreamで開く
        Dim st As Stream = System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ResourceName)
        ' Returns Nothing when no resource has this exact name, namespace prefix included.
        If st Is Nothing Then
            Return Nothing
        End If

        ' StreamからMemoryStreamを作成する
        Dim buf() As Byte = New Byte(CInt(st.Length - 1)) {}
        ' A single Read fills the buffer, and the MemoryStream covers only the bytes actually
        ' returned, so a short read gives a shorter stream rather than trailing zeros.
        Dim readSize As Integer = st.Read(buf, 0, CInt(st.Length))
        Dim ms As New MemoryStream(buf, 0, readSize)
        st.Close()
        Return ms
    End Function
    '----------------
    '漢字くんの起動　
    '----------------
    Private Sub List_cmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List_cmd.Click
        Cursor.Current = Cursors.WaitCursor
        ' If no resource has this name, ms is Nothing and reading ms.Length throws.
        Dim ms As Stream = LoadResource(Me.GetType().Namespace & ".Kcode_NET2017.EXE")
        Dim fileName As String = "Pelneto.exe"
        Dim pos As Integer
        pos = 0
        Dim leng As Integer
        leng = CInt(ms.Length)
        ' EXEをライブラリから切り出してシェルを実行
        Dim bufH() As Byte
        ReDim bufH(CInt(ms.Length) - 1)
        Dim readSize As Integer
        ' The file name is relative, so it lives in the current directory; a file already there is
        ' deleted before being written again.
        If Dir(fileName) <> "" Then Kill(fileName)
        ' pos advances and leng shrinks by each read; once leng reaches zero the next Read returns
        ' 0 and ends the loop.
        Do While (leng + 1) > 0
            readSize = ms.Read(bufH, pos, leng)

            If readSize = 0 Then Exit Do
            pos = pos + readSize
            leng = leng - readSize

        Loop
        ' FileMode.Create creates or truncates the file, and the whole buffer is written.
        Using hFile1 As New FileStream(fileName, FileMode.Create)
            hFile1.Write(bufH, 0, bufH.Length)
        End Using


        Dim process1 As New Process()

        ' 外部実行ファイルをWindowsアプリケーションとしてサイズ・位置を指定して実行
        process1.StartInfo.FileName = fileName
        process1.Start()

        ' WaitForExit blocks the UI thread until the launched program closes, so the file is
        ' deleted only after that process has ended.
        process1.WaitForExit()
        process1.Dispose()
        'ファイル削除を行う
        Kill(fileName)
        Cursor.Current = Cursors.Default

    End Sub
    Private DBTable As DataTable = New DataTable("Control")
    '----------------
    '漢字コード変換
    '----------------
    Private Sub HENKAN_CMD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HENKAN_CMD.Click
        Cursor.Current = Cursors.WaitCursor
        Strar(0) = "漢字"
        Strar(1) = "ｼﾌﾄ-JIS"
        Strar(2) = "Unicode"
        Strar(3) = "JISｺｰﾄﾞ"
        Strar(4) = "区点ｺｰﾄﾞ"

        ' The table is emptied and its columns rebuilt on every click, so each conversion replaces
        ' the previous grid contents.
        DBTable.Clear()
        DBTable.Columns.Clear()
        Dim i As Integer
        For i = 0 To 4
            Dim newColumn As DataColumn
            newColumn = New DataColumn(Strar(i))
            newColumn.DefaultValue = ""
            newColumn.DataType = System.Type.GetType("System.String")
            DBTable.Columns.Add(newColumn)
        Next

        DBTable.TableName = "Control"
        ' TableName must stay Control so the DataGridTableStyle built below, mapped to that name,
        ' applies to this table.
        DataGrid.DataSource = DBTable
        DBTable.Rows.Clear()

        'テキストBOXの行数を取得する
        Dim leng As Integer
        leng = Len(TXT.Text)
        For i = 1 To leng
            ' With no primary key, LoadDataRow appends a row; row i-1 is then filled cell by cell
            ' through the grid indexer.
            DBTable.LoadDataRow(Strar, True)
            DataGrid(i - 1, 0) = Mid(TXT.Text, i, 1) '漢字

            Dim code As String
            ' Asc gives the character's code in the system ANSI code page; Right keeps at most the
            ' last four hex digits, so a double-byte character gives lead and trail bytes such as
            ' 8ABF, while a single-byte one gives two digits or fewer.
            code = Microsoft.VisualBasic.Right(Hex(Asc(Mid(TXT.Text, i, 1))), 4)
            DataGrid(i - 1, 1) = code
            DataGrid(i - 1, 2) = Hex(AscW(Mid(TXT.Text, i, 1)))
            Dim HI As Integer
            Dim LO As Integer
            ' A one-byte character gives a code of two digits or fewer, so LO is read from an
            ' empty string. It has no JIS or kuten code, and those two columns are left blank.
            HI = CInt(Val("&H" & Mid(code, 1, 2)))
            LO = CInt(Val("&H" & Mid(code, 3, 2)))
            'シフトJIS->JISコード変換
            SJis2Jis(HI, LO)
            ' For the code 8ABF, SJis2Jis turns HI=8A and LO=BF into 34 and 41, so this column
            ' shows 3441.
            DataGrid(i - 1, 3) = IIf(Len(code) > 2, Hex(HI) & Hex(LO), "")
            Dim KUTEN As String
            KUTEN = ""
            ' CVT_KUTEN reads the first and last two hex digits of this text, which works because
            ' results in the 21 to 7E range print as two digits each; 3441 becomes kuten 2033.
            CVT_KUTEN(Hex(HI) & Hex(LO), KUTEN)
            DataGrid(i - 1, 4) = IIf(Len(code) > 2, KUTEN, "")

        Next

        Dim ts As DataGridTableStyle
        ts = New DataGridTableStyle()

        'ヘッダー部
        With ts
            ' A style is used by the grid only when its MappingName matches the bound table's
            ' name.
            .MappingName = "Control"
            .RowHeadersVisible = False
            .HeaderBackColor = Color.LightSteelBlue
            .AllowSorting = False
            .HeaderBackColor = Color.Navy
            .HeaderForeColor = Color.White
            .HeaderFont = New Font("Microsoft Sans Serif", 10, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            .GridLineColor = Color.DarkGray
        End With
        ' The old style is cleared before the new one is added, because the collection refuses a
        ' second style with the same mapping name and this handler builds one on every click.
        Me.DataGrid.BackgroundColor = Color.White
        'テーブルスタイルのクリア
        Me.DataGrid.TableStyles.Clear()
        'テーブルスタイルを追加
        Me.DataGrid.TableStyles.Add(ts)
        Cursor.Current = Cursors.Default
    End Sub
    ' ***********************
    ' シフトJISをJISコードに変換するサブルーチン
    ' 引数 HI JISコードの上位２桁
    '    LO JISコードの下位２桁
    ' ***********************
    Public Sub SJis2Jis(ByRef HI As Integer, ByRef LO As Integer)
        ' Converts a Shift-JIS byte pair to JIS in place. Each lead byte covers two JIS rows, so
        ' it is doubled and shifted down, by one less when the trail byte is 9F or above; lead
        ' bytes above 9F use a larger offset. Worked: HI=8A with LO=BF gives 8A*2-E0=34.
        If HI <= &H9F Then
            If LO < &H9F Then
                HI = HI * 2 - &HE1
            Else
                HI = HI * 2 - &HE0
            End If
        Else
            If LO < &H9F Then
                HI = HI * 2 - &H161
            Else
                HI = HI * 2 - &H160
            End If
        End If
        ' Trail bytes 40 to 7E drop by 31, 80 to 9E by 32 because 7F is skipped, and 9F and above
        ' by 126 into the second row; for example 40 gives 21, 80 gives 60, BF gives 41.
        If LO < &H7F Then
            LO = LO - 31
        ElseIf LO < &H9F Then
            LO = LO - 32
        Else
            LO = LO - 126
        End If
    End Sub
    '-----------------------------------------
    '区点コードに変換
    '-----------------------------------------
    Public Sub CVT_KUTEN(ByRef JIS As String, ByRef KUTEN As String)
        Dim HI As Integer
        Dim LO As Integer
        ' Takes the first and last two hex digits as the JIS bytes; row and cell are each byte
        ' minus 20 hex, e.g. 34 and 41 give 20 and 33.
        HI = CInt(Val("&H" & Microsoft.VisualBasic.Left(JIS, 2)))
        LO = CInt(Val("&H" & Microsoft.VisualBasic.Right(JIS, 2)))

        '区数を求める
        Dim HH As Integer
        HH = HI - &H20

        Dim HH2 As String
        ' Str puts a leading space before non-negative numbers, so 1 to 9 has length 2 and is
        ' padded with a zero, 10 to 99 has length 3 and keeps its two digits, and other lengths
        ' leave the part empty.
        HH2 = Str(HH)
        Dim HH3 As String
        HH3 = ""
        If Len(HH2) = 3 Then HH3 = Microsoft.VisualBasic.Right(HH2, 2)
        If Len(HH2) = 2 Then HH3 = "0" & Microsoft.VisualBasic.Right(HH2, 1)

        Dim LO2 As Integer
        LO2 = LO - &H20
        Dim LO3 As String
        LO3 = Str(LO2)
        Dim LO4 As String
        LO4 = ""
        If Len(LO3) = 3 Then LO4 = Microsoft.VisualBasic.Right(LO3, 2)
        If Len(LO3) = 2 Then LO4 = "0" & Microsoft.VisualBasic.Right(LO3, 1)
        ' Four digits, row then cell, such as 2033.
        KUTEN = HH3 & LO4
    End Sub
    Private Sub STOP_CMD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STOP_CMD.Click
        ' End stops the application at once, without the usual form closing events.
        Cursor.Current = Cursors.WaitCursor
        End
        Cursor.Current = Cursors.Default
    End Sub

#Region "フォーム処理"
    '***************************************************
    'Function    : Form_Resize
    'Description : リサイズ処理
    'Return      : なし
    'Argument    : なし
    'Note        : なし
    '***************************************************
    Private Sub Kcodeget_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        ' Re-running OnStart keeps Theme covering the client area after every size change.
        Call OnStart()
    End Sub
#End Region

#Region "ドロップダウン処理を行う"
    '※ドロップダウンに必要な関数定義
    Private Declare Function ReleaseCapture Lib "user32" () As Integer
    Private Declare Function SendMessage _
            Lib "user32" Alias "SendMessageA" _
            (ByVal hWnd As Integer, _
             ByVal wMsg As Integer, _
             ByVal wParam As Integer, _
             ByVal lParam As Integer) As Integer

    Private Sub Theme_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Theme.MouseMove
        ' Only a move with the left button held drags the form.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' Releasing mouse capture and sending WM_NCLBUTTONDOWN (A1) with HTCAPTION (2) makes
        ' Windows treat the press as one on the title bar, so the form follows the mouse.
        ReleaseCapture()
        SendMessage(Me.Handle.ToInt32, &HA1, 2, 0)
    End Sub
#End Region


End Class
