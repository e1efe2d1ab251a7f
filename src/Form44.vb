Imports System.IO
Imports System.Drawing.Imaging
Imports MetroFramework

Public Class Form44

    Public MainForm As 安卓投屏
    Dim FZ As Boolean
    Dim jjts As Integer
    Dim zjdk As Boolean
    Dim pddz As String
    Dim jz As String
    Dim fmjz34 As Boolean
    Dim yjmc As String
    Dim adb_lj As String
    Dim xqmb_lj As String
    Dim bmd As List(Of String)
    Dim yckjz As String
    Public 选择设备别名 As String
    ''' <summary>
    ''' Runs once when the form opens. It fills the working state from the startup folder, starts
    ''' the one-second refresh timer, lists the bin subfolders and loads jz from Form39.
    ''' </summary>
    Private Sub Form44_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Turns off the cross-thread check, so controls can be touched from thread-pool work such
        ' as the preview job queued in 添加模板 without raising an exception.
        CheckForIllegalCrossThreadCalls = False
        xqmb_lj = Application.StartupPath
        FZ = False
        jjts = 0
        zjdk = False
        pddz = xqmb_lj & "\bin\img.png"
        jz = ""
        fmjz34 = False
        yjmc = ""
        ' The adb path is wrapped in quotes and ends in a space, so arguments can be appended
        ' directly, e.g. """C:\app\bin\adb.exe"" devices".
        adb_lj = """" & xqmb_lj & "\bin\adb.exe"" "
        bmd = New List(Of String)
        Timer1.Interval = 1000
        Timer1.Enabled = True
        For Each mbfz As String In Directory.GetDirectories(xqmb_lj & "\bin")
            ' Keeps only the last path segment: "C:\app\bin\x86" becomes "x86", which is the text
            ' shown in ComboBox1.
            mbfz = Path.GetFileName(mbfz)
            ComboBox1.Items.Add(mbfz)
        Next
        Form39.SuanFa()
        ' Form39.SuanFa must run before Form39.Textbox4 is read. jz is fetched only here, at load.
        jz = Form39.Textbox4()
    End Sub
    ''' <summary>
    ''' Brings the tile list in line with the device list c and always reports True.
    ''' </summary>
    Private Function 刷新磁贴(ByVal c As String) As Boolean
        同步磁贴(c)
        Return True
    End Function
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' yjmc holds the list shown last, "" until the first tick shows jz.
        Dim fmjzs = yjmc
        Dim jzs As String = jz
        If fmjzs <> jzs Then
            yjmc = jzs
            显示设备(jzs)
        End If
        ' jjts restarts at zero on every tick. While zjdk stays True the loop sleeps 500 ms at
        ' most three times (about 1.5 s on the UI thread) and then clears zjdk itself.
        jjts = 0
        Do While zjdk = True
            If jjts >= 3 Then
                zjdk = False
                Exit Do
            End If
            jjts = jjts + 1
            Threading.Thread.Sleep(500)
        Loop
    End Sub
    ''' <summary>
    ''' Syncs the tiles with kbu, a device list with one entry per line, in three phases: it
    ''' snapshots the tile names, drops or hides tiles that no longer appear, then adds or reveals a
    ''' tile for each line.
    ''' </summary>
    Private Sub 同步磁贴(ByVal kbu As String)
        Dim sbmb As List(Of String)
        sbmb = New List(Of String)
        Dim obj As Control
        For Each obj In FlowLayoutPanel1.Controls
            If TypeOf obj Is MetroFramework.Controls.MetroTile Then
                sbmb.Add(obj.Name)
            End If
        Next
        For Each i As String In sbmb
            ' This is a substring search in the normalized kbu text, so a tile survives when its
            ' name occurs anywhere in the list.
            If NormalizeName(kbu).IndexOf(i) = -1 Then
                '取消之前判断先拿到要删掉的控件，然后再删除，遍历时，集合会动态修改，会出异常
                Dim mv As Control = Nothing
                For Each kc As Control In FlowLayoutPanel1.Controls
                    If kc.Name = i Then : mv = kc
                        Exit For
                    End If
                Next
                ' When Form39.BB is 0 the stale tile is removed. When it is 1 the tile is only
                ' hidden, and only if its title contains Form39.别名 followed by "-".
                If Form39.BB = 0 Then
                    If mv IsNot Nothing Then
                        FlowLayoutPanel1.Controls.Remove(mv)
                    End If
                ElseIf Form39.BB = 1 Then
                    If mv IsNot Nothing Then
                        If mv.Text.IndexOf(Form39.别名 & "-") <> -1 Then
                            mv.Visible = False
                        End If
                    End If
                End If
            End If
        Next
        For Each js As String In kbu.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim js2 As String = NormalizeName(js)
            ' sbmb is the name snapshot taken before the removals. A line whose normalized name
            ' has no tile gets a new one, and otherwise, with BB = 1, a matching hidden tile is
            ' shown again.
            If sbmb.IndexOf(js2) = -1 Then '添加
                添加模板(js, js2)
            ElseIf Form39.BB = 1 Then '添加
                If js.IndexOf(Form39.别名 & "-") <> -1 Then
                    For Each hf As Control In FlowLayoutPanel1.Controls
                        If hf.Name = js2 Then : hf.Visible = True : End If
                    Next
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Strips separators so names can be compared: "emulator-5554:a_b" becomes "emulator5554ab".
    ''' </summary>
    Private Function NormalizeName(ByVal c As String) As String
        Return c.Replace(":", "").Replace("-", "").Replace("_", "")
    End Function
    ''' <summary>
    ''' Builds one device tile, named and tagged with the normalized cc and titled with the text
    ''' after the first space of c (the whole line if c has no space). The tile holds a hidden
    ''' 170×300 preview box.
    ''' </summary>
    Private Sub 添加模板(ByVal c As String, ByVal cc As String)
        Dim lj_d As String = Form39.AB(Form39.TextBox1.Text) & "\" & c.Substring(c.IndexOf(" ") + 1)
        Dim J_bmd As String = ""
        If Form39.BB = 0 Then
            J_bmd = c.Substring(c.IndexOf(" ") + 1)
        ElseIf Form39.BB = 1 Then
            J_bmd = Form39.别名 & "-" & c.Substring(c.IndexOf(" ") + 1)
        End If
        ' Removes empty subfolders first. The first remaining subfolder that holds img.png has
        ' that file copied over bin\img.png, which then becomes the tile image.
        If Directory.Exists(lj_d) Then
            DeleteEmptyFolders(lj_d)
            For Each lj As String In Directory.GetDirectories(lj_d)
                If File.Exists(lj & "\img.png") Then
                    My.Computer.FileSystem.CopyFile(lj & "\img.png", xqmb_lj & "\bin\img.png", True) '复制当前
                    If IO.File.Exists(pddz) Then
                        Exit For
                    End If
                End If
            Next
        End If
        Dim BB As Drawing.Bitmap
        Dim BBx As Drawing.Bitmap
        BB = New Bitmap(LJd_BD_IMG(xqmb_lj + "\bin\img.png"))
        BBx = New Bitmap(170, 300)
        Dim control_b As MetroFramework.Controls.MetroTile = New MetroFramework.Controls.MetroTile
        control_b.Left = 10
        control_b.Style = MetroFramework.MetroColorStyle.Blue  '控件风格颜色
        control_b.Theme = MetroFramework.MetroThemeStyle.Light '主题
        ' The tile gets its own copy of BB, so the original bitmap can still be handed to the
        ' background job below.
        control_b.TileImage = New Bitmap(BB)
        control_b.TileImageAlign = ContentAlignment.MiddleCenter
        control_b.UseTileImage = True
        control_b.Tag = cc
        ' The preview box below gets the same name, but it is a child of the tile, so name
        ' searches over FlowLayoutPanel1.Controls only ever find the tile.
        control_b.Name = cc
        control_b.Text = J_bmd

        control_b.ContextMenuStrip = ContextMenuStrip1
        AddHandler control_b.MouseClick, AddressOf Tile_MouseClick
        FlowLayoutPanel1.Controls.Add(control_b)
        Dim control_a As PictureBox = New PictureBox
        control_a.Top = 37
        control_a.Left = 43
        control_a.SizeMode = PictureBoxSizeMode.StretchImage '自适应大小
        control_a.Size = New Size(BBx.Width, BBx.Height)
        control_a.Parent = control_b
        control_a.Name = cc
        control_a.Tag = cc
        control_a.Visible = False
        AddHandler control_a.DoubleClick, AddressOf Tile_MouseClick
        ' 绘制预览 runs on a pool thread with the source bitmap, the 170×300 target and the
        ' preview box, so building the tile does not wait for it.
        Threading.ThreadPool.QueueUserWorkItem(Sub() 绘制预览(BB, BBx, control_a))
    End Sub
    ''' <summary>
    ''' Recurses depth-first and deletes folders with no files and no subfolders. A folder whose
    ''' only content is an empty subfolder loses that subfolder but is itself kept in this pass.
    ''' </summary>
    Private Sub DeleteEmptyFolders(ByVal J As String)
        For Each tx As String In Directory.GetDirectories(J)
            If IsEmptyFolder(tx) Then
                Directory.Delete(tx, True)
            Else
                DeleteEmptyFolders(tx)
            End If
        Next
    End Sub
    Private Function IsEmptyFolder(ByVal G As String) As Boolean
        Return Directory.GetFiles(G).Length = 0 AndAlso Directory.GetDirectories(G).Length = 0
    End Function
    ''' <summary>
    ''' Any button other than the left one closes previews in two passes. The first hides open
    ''' previews in every other tile. The second hides previews in all tiles, the clicked one
    ''' included, whose AutoScrollPosition.Y is 0. If e is Nothing, only the double-click wiring at
    ''' the end runs.
    ''' </summary>
    Private Sub Tile_MouseClick(c As Object, e As MouseEventArgs)
        ' A double-click on a preview box acts for the tile that holds it.
        If TypeOf c Is PictureBox Then c = c.Parent
        If e IsNot Nothing AndAlso e.Button <> Windows.Forms.MouseButtons.Left Then '鼠标左键
            Dim sj As Integer = 15 '等待时间，每个控件之间的间隔时间，值越大，CPU消耗越小，但是加载速度太慢
            Dim sj2 As Integer = 50 '等待时间，每个控件之间的间隔时间，值越大，CPU消耗越小，但是加载速度太慢
            ' When EDARomDebug.BfBNwUJwrd is True, both pauses double, to 30 ms and 100 ms.
            If EDARomDebug.BfBNwUJwrd = True Then 'CPU省电模式
                sj = 30
                sj2 = 100
            End If
            For Each kg As Control In FlowLayoutPanel1.Controls
                If TypeOf kg Is MetroFramework.Controls.MetroTile Then
                    If kg IsNot c Then : Dim kg2 As MetroFramework.Controls.MetroTile = kg
                        If kg2.AutoScrollPosition.Y <> 0 Then : For Each i As Control In kg.Controls
                                If TypeOf i Is PictureBox Then
                                    If i.Visible = True Then : i.Visible = False : System.Threading.Thread.Sleep(sj) : End If
                                End If
                            Next : Continue For
                        End If
                        For Each i As Control In kg.Controls
                            If TypeOf i Is PictureBox Then
                                If i.Visible = True Then : i.Visible = False : System.Threading.Thread.Sleep(sj) : End If
                            End If
                        Next
                    End If
                End If
            Next
            For Each kg As Control In FlowLayoutPanel1.Controls
                If TypeOf kg Is MetroFramework.Controls.MetroTile Then
                    Dim kg2 As MetroFramework.Controls.MetroTile = kg
                    If kg2.AutoScrollPosition.Y = 0 Then
                        For Each i As Control In kg.Controls
                            If TypeOf i Is PictureBox Then
                                If i.Visible = True Then : i.Visible = False : System.Threading.Thread.Sleep(sj2) : End If
                            End If
                        Next
                    End If
                End If
            Next
        End If
        Dim dt As MetroFramework.Controls.MetroTile = c
        ' Removing the handler before adding it keeps exactly one Tile_DoubleClick attached,
        ' however many times the tile is clicked.
        RemoveHandler dt.DoubleClick, AddressOf Tile_DoubleClick
        AddHandler dt.DoubleClick, AddressOf Tile_DoubleClick
    End Sub
    ''' <summary>
    ''' Toggles the preview, taking Controls(0) as the picture box that 添加模板 parented to the tile.
    ''' </summary>
    Private Sub Tile_DoubleClick(c As Object, e As EventArgs)
        '双击事件处理
        Dim dt As MetroFramework.Controls.MetroTile = c
        ' In a FlowLayoutPanel the order of the Controls sets the layout order. BringToFront moves
        ' a tile whose preview is open to the first position in the top-down flow, and SendToBack
        ' moves a closed one to the end.
        If dt.Controls(0).Visible = False Then : dt.Controls(0).Visible = True : dt.Refresh() : dt.BringToFront()
        Else : dt.Controls(0).Visible = False : dt.Refresh() : dt.SendToBack()
        End If
    End Sub
    Private Sub Form44_FormClosing(c As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub
    ''' <summary>
    ''' Shows the devices in c, one a line, as tiles.
    ''' </summary>
    Private Sub 显示设备(ByVal c As String)
        同步磁贴(c)
    End Sub
    ''' <summary>
    ''' Loads the image from the file's bytes, so the file is not held open.
    ''' </summary>
    Private Function LJd_BD_IMG(ByVal lj As String) As Image
        Return Image.FromStream(New MemoryStream(File.ReadAllBytes(lj)))
    End Function
    ''' <summary>
    ''' Draws BB scaled into the 170×300 bitmap BBx and shows it in the preview box.
    ''' </summary>
    Private Sub 绘制预览(ByVal BB As Bitmap, ByVal BBx As Bitmap, ByVal box As PictureBox)
        Using g As Graphics = Graphics.FromImage(BBx)
            g.DrawImage(BB, 0, 0, BBx.Width, BBx.Height)
        End Using
        box.Image = BBx
    End Sub
End Class
