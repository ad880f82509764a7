' Plots live position, velocity and torque samples as scrolling traces on a grid, and can log them
' to a CSV file. A caller sets PosData, VelData, TlqData and TimeData, then calls oshiroDataset.
' That call copies the values into the Feedback list, scrolls the panel, repaints, and writes a
' CSV row when a file is open. The paint handler redraws every stored sample on each repaint,
' using offset_X, which it recomputes from the picture width, and the scale fields chosen in the
' combo boxes. SetMessage lets other threads update the status text.
Option Explicit On
Imports System.Runtime.InteropServices
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
Imports System.IO

Public Class frmoscillo

    ''' <summary>
    ''' Number of horizontal grid columns; the paint handler sets offset_X to the picture width
    ''' divided by this, rounded to an Integer, so 1000 px gives 2 px per column.
    ''' </summary>
    Const MAX_X As Integer = 500
    ''' <summary>
    ''' Grid divisions on each side of the zero line; one division is the picture height divided by
    ''' this, and each scale value is in units per division.
    ''' </summary>
    Const MAX_Y As Integer = 12

    ''' <summary>
    ''' Divisor for Time_Scale: when Time_Scale is 20 each sample advances one grid column, and when
    ''' it is 40 each sample advances two.
    ''' </summary>
    Const BASE_TIME = 20

    '描画領域読み込みオブジェクト
    Dim pic As Graphics

    Private vel_data As Short = 0
    Private pos_data As Integer = 0
    Private tlq_data As Short = 0
    Private time_data As Long = 0

    Private Pos_Scale As Long = 0
    Private Vel_Scale As Integer = 0
    Private Tlq_Scale As Single = 0
    Private Time_Scale As Integer = 0

    Private offset_X As Integer = 0
    ''' <summary>
    ''' X where the current segment starts; it advances once per sample during paint and is reset to
    ''' 0 afterwards.
    ''' </summary>
    Private point_X As Single = 0
    Private bkScrollPos As Point
    Private gcount As Integer = 0
    Private csvsw As StreamWriter

    Friend IsStart As Boolean = False
    Friend IsFileset As Boolean = False

    ''' <summary>
    ''' Samples in arrival order; oshiroDataset drops the oldest once the trace fills the picture
    ''' width.
    ''' </summary>
    Friend Feedback As New List(Of FeedbackData)

    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf frmoscillo_Load
    End Sub

    ''' <summary>Selects each scale's default, so no scale is 0 when the trace is drawn.</summary>
    Private Sub frmoscillo_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        cmbPos.SelectedIndex = 2
        cmbVel.SelectedIndex = 5
        cmbTlq.SelectedIndex = 3
        cmbTime.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' These four properties hold the latest sample until oshiroDataset copies them into Feedback;
    ''' setting them alone draws nothing.
    ''' </summary>
    Public Property PosData() As Integer
        Set(ByVal value As Integer)
            pos_data = value
        End Set
        Get
            Return pos_data
        End Get
    End Property

    Public Property VelData() As Short
        Set(ByVal value As Short)
            vel_data = value
        End Set
        Get
            Return vel_data
        End Get
    End Property

    Public Property TlqData() As Short
        Set(ByVal value As Short)
            tlq_data = value
        End Set
        Get
            Return tlq_data
        End Get
    End Property

    Public Property TimeData() As Long
        Set(ByVal value As Long)
            time_data = value
        End Set
        Get
            Return time_data
        End Get
    End Property

    Friend Sub SetMessage(ByVal msg As String)

        ' フォームの描画が完了していないときは、読み込み処理は行わないようにする
        If (Me.IsDisposed = True _
            OrElse Me.IsHandleCreated = False) Then
            Exit Sub
        End If

        ' 読み込み処理を行うデリゲートの実行
        If (Me.InvokeRequired = True) Then
            ' Invoke needs a created handle, hence the check above; the message travels as the
            ' sender argument, which SetData puts into txt0.
            Me.Invoke(New EventHandler(AddressOf SetData), msg, Nothing)
        Else
            SetData(msg, Nothing)
        End If

    End Sub

    Private Sub SetData(ByVal sender As Object, ByVal e As System.EventArgs)

        ' 文字を設定する
        txt0.Text = sender

    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click

        ' Clearing Feedback and zeroing offset_X make the next oshiroDataset call append, and
        ' disabling the panel stops user scrolling while data arrives.
        If IsStart = False Then
            Call Feedback.Clear()
            offset_X = 0

            'Start
            IsStart = True
            pnlscillo.Enabled = False
            pnlscillo.AutoScrollPosition = New Point(0, 0)
            Timer1.Enabled = False

        End If
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click

        'Stop
        IsStart = False
        pnlscillo.Enabled = True
        Timer1.Enabled = False

    End Sub

    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click

        'Exit
        Me.Close()

    End Sub

    Private Sub frmoscillo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing the writer flushes rows still buffered; a file is open only while IsFileset is
        ' True.
        If IsFileset = True Then csvsw.Close()
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub

    Public Sub oshiroDataset()

        ' AutoScrollPosition reads back negative offsets but is set with positive ones, hence
        ' Math.Abs; once the trace is wider than the panel, the view moves one column per sample.
        If offset_X * Feedback.Count > pnlscillo.Width Then _
            pnlscillo.AutoScrollPosition = New Point(Math.Abs(pnlscillo.AutoScrollPosition.X) + offset_X, Math.Abs(pnlscillo.AutoScrollPosition.Y))

        ' Example: with offset_X 2 and width 1000, samples append until Count reaches 500; after
        ' that each call drops the oldest, so Count stays at 500.
        If offset_X * Feedback.Count < picoscillo.Width Then
            Feedback.Add(New FeedbackData(pos_data, vel_data, tlq_data, time_data))
        Else
            Feedback.RemoveAt(0)
            Feedback.Add(New FeedbackData(pos_data, vel_data, tlq_data, time_data))
            ' Refresh below paints at once and recomputes offset_X from the width, so the zeroed
            ' value does not last until the next call.
            point_X = 0
            offset_X = 0
        End If

        picoscillo.Refresh()
        ' Values are written raw, not scaled as on the plot.
        If IsFileset = True Then csvsw.WriteLine(pos_data.ToString & "," & vel_data.ToString & "," & tlq_data.ToString & "," & time_data.ToString)
    End Sub

    Private Sub picOshiro_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picoscillo.Paint

        'イメージのサイズに合わせて演算用変数を準備
        Static lvoffset As Single
        Dim i As Integer
        Dim x As Single, y As Single
        Dim lx As Long
        Dim rx As Single
        Dim ly As Integer
        Dim ry As Single
        Dim ltq As Single
        Dim lt As Integer
        Dim pen_p As New Pen(Color.Cyan, 3)
        Dim valu_tlq As Integer
        Dim valu_vel As Integer
        Dim pen_vel As New Pen(Color.Yellow, 3)
        Dim pen_tl As New Pen(Color.MediumSpringGreen, 3)
        Dim dx As Single = picoscillo.Width
        Dim dy As Single = picoscillo.Height

        e.Graphics.PixelOffsetMode = PixelOffsetMode.HighSpeed
        e.Graphics.ScaleTransform(1, 1)
        ' Moving the origin to mid-height puts zero on the red line; screen y grows downward,
        ' which is why sample values are negated below.
        e.Graphics.TranslateTransform(0, dy / 2)
        '縦目盛りを作る
        lvoffset = dy / MAX_Y
        x = 0
        For i = 1 To MAX_Y
            ' Lines run from -dx to dx; the part left of the origin falls outside the picture and
            ' is clipped.
            e.Graphics.DrawLine(Pens.Green, -dx, x, dx, x)
            e.Graphics.DrawLine(Pens.Green, -dx, -x, dx, -x)
            x += lvoffset
        Next i

        '横目盛を作る
        offset_X = dx / MAX_X
        x = 0
        For i = 1 To MAX_X
            e.Graphics.DrawLine(Pens.Green, x, -dy, x, dy)
            x += offset_X
        Next i

        '基準線（ゼロ点）
        e.Graphics.DrawLine(System.Drawing.Pens.Red, -dx, 0, dx, 0)

        Dim pdirect As Boolean


        For Each fitem As FeedbackData In Feedback

            pdirect = (fitem.PosData > 0)
            ' Both IIf branches yield the negated value, so positive samples plot above the zero
            ' line.
            lt = IIf(pdirect, -fitem.PosData, Math.Abs(fitem.PosData))
            valu_vel = IIf(fitem.VelData > 0, -fitem.VelData, Math.Abs(fitem.VelData))
            valu_tlq = IIf(fitem.TlqData > 0, -fitem.TlqData, Math.Abs(fitem.TlqData))
            '位置
            rx = point_X
            ' lx, ly and ltq hold each trace's previous y and start at 0 on every paint, so each
            ' segment joins the last one and the first starts on the zero line; lx and ly round y
            ' to whole pixels.
            ry = lx

            x = (Time_Scale / BASE_TIME) * offset_X + point_X
            ' Example: PosData 2000, Pos_Scale 1000 and a 20 px division give y = -40, two
            ' divisions above zero.
            y = (lt / Pos_Scale) * lvoffset

            If chkPos.Checked = True Then e.Graphics.DrawLine(pen_p, rx, ry, x, y)
            lx = y

            '速度
            rx = point_X
            ry = ly

            x = (Time_Scale / BASE_TIME) * offset_X + point_X
            y = (valu_vel / Vel_Scale) * lvoffset

            If chkVel.Checked = True Then e.Graphics.DrawLine(pen_vel, rx, ry, x, y)
            ly = y

            ' トルク
            rx = point_X
            ry = ltq

            x = (Time_Scale / BASE_TIME) * offset_X + point_X
            ' TlqData is in 0.01 A, so 150 becomes 1.5 A; with a Tlq_Scale of 0.5 that is three
            ' divisions.
            y = (valu_tlq * 0.01) / Tlq_Scale * lvoffset


            If chkTlq.Checked = True Then e.Graphics.DrawLine(pen_tl, rx, ry, x, y)
            ltq = y


            ' Example: with Time_Scale 40 and offset_X 2, each sample advances 4 px.
            point_X = (Time_Scale / BASE_TIME) * offset_X + point_X

        Next

        ' Resetting here lets the next paint start again at the left edge.
        point_X = 0
        pen_p.Dispose()
        pen_vel.Dispose()
        pen_tl.Dispose()

    End Sub

    Private Sub pnlscillo_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles pnlscillo.Scroll

    End Sub


    Private Sub cmbPos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPos.SelectedIndexChanged
        If IsNothing(cmbPos.SelectedItem) = False Then
            ' Parse throws if the item is not numeric; the new scale, in units per vertical
            ' division, takes effect on the repaint.
            Pos_Scale = Long.Parse(cmbPos.SelectedItem)
            picoscillo.Refresh()
        End If
    End Sub

    Private Sub cmbVel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVel.SelectedIndexChanged
        If IsNothing(cmbVel.SelectedItem) = False Then
            Vel_Scale = Integer.Parse(cmbVel.SelectedItem)
            picoscillo.Refresh()
        End If
    End Sub

    Private Sub cmbTlq_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTlq.SelectedIndexChanged
        If IsNothing(cmbTlq.SelectedItem) = False Then
            Tlq_Scale = Single.Parse(cmbTlq.SelectedItem)
            picoscillo.Refresh()
        End If
    End Sub

    Private Sub cmbTime_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTime.SelectedIndexChanged
        If IsNothing(cmbTime.SelectedItem) = False Then
            ' Time_Scale sets the horizontal step per sample, relative to BASE_TIME.
            Time_Scale = Integer.Parse(cmbTime.SelectedItem)
            picoscillo.Refresh()
        End If
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click

        ' Copies the window as it shows on the screen to the clipboard.
        Dim bmp As New Bitmap(Me.Width, Me.Height)
        ' CopyFromScreen grabs whatever is on screen within the form's bounds, including any
        ' window covering it.
        Graphics.FromImage(bmp).CopyFromScreen(Me.Location, Point.Empty, Me.Size)
        Clipboard.SetImage(bmp)
        MsgBox("グラフをハードコピーしました。", MsgBoxStyle.Information)

    End Sub

    Private Sub btnWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrite.Click
        Try
            ' If reading the Desktop path throws, the dialog opens in the working directory
            ' instead.
            CSVSaveDlg.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        Catch ex As Exception
            CSVSaveDlg.InitialDirectory = Directory.GetCurrentDirectory
        End Try

        If CSVSaveDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file. The header columns match the order written in
            ' oshiroDataset. The previous file is closed first, which flushes its lines.
            If IsFileset = True Then csvsw.Close()
            csvsw = New StreamWriter(CSVSaveDlg.FileName, False)
            csvsw.WriteLine("Actual Position[Pulse],Actual Velocity[rpm],Actual Current[0.01A],Time Interval")
            IsFileset = True
        End If

    End Sub

    Private Sub chk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVel.CheckedChanged, chkTlq.CheckedChanged, chkPos.CheckedChanged
        ' Hiding a trace only skips drawing it; its samples stay in Feedback and are still written
        ' to the CSV.
        picoscillo.Refresh()
    End Sub

End Class
