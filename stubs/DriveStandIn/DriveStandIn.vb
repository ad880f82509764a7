' Stand-in for the servo drives on the network behind the serial gateway (a device, not rebuilt).
' Usage: mono DriveStandIn.exe <device-path> [mac-ids, default 1] [values-file]
' It answers the program's frames on one end of a socat pseudo-terminal pair. The values file holds
' attr=value lines (decimal), applied to every drive after the defaults; 256 is not an attribute but
' the brake threshold: |38| at which 40 starts to drift in mode 3 (0 = never).
Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.IO

Module DriveStandIn

    Private Class Drive
        Public S(256) As Long
        Public Moving As Boolean
        Public MoveEnd As Long
        Public Target As Long
        Public DiagEnd As Long
        Public Last As Long
        Public Drift As Long
    End Class

    Private Const Defaults As String = "1=1,2=100,3=110,4=1234,6=3,18=256,31=1,33=1000,34=10000,35=10000," & _
        "50=100,51=50,52=20,53=100,54=50,55=20,59=10,149=1,160=35,161=240,163=120,164=-120,165=240,166=-240," & _
        "211=500,214=2000,256=1000"
    Private ReadOnly Clock As Stopwatch = Stopwatch.StartNew()
    Private ReadOnly Drives As New Dictionary(Of Integer, Drive)
    Private mOut As FileStream

    Sub Main(ByVal args() As String)
        Dim lines As New List(Of String)(Defaults.Split(","c))
        If args.Length > 2 Then lines.AddRange(File.ReadAllLines(args(2)))
        For Each id As String In If(args.Length > 1, args(1), "1").Split(","c)
            Dim d As New Drive
            d.S(5) = CInt(id)
            For Each line As String In lines
                Dim p() As String = line.Split("="c)
                If p.Length = 2 Then d.S(CInt(p(0))) = CLng(p(1))
            Next
            Drives(CInt(id)) = d
        Next

        Dim input As New FileStream(args(0), FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
        mOut = New FileStream(args(0), FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
        Dim buf(255) As Byte
        Dim body As New List(Of Byte)
        Dim inFrame As Boolean = False
        Try
            Do
                Dim n As Integer = input.Read(buf, 0, buf.Length)
                If n <= 0 Then Exit Do
                ' Same framing as the program's receiver: 0x10 (re)starts a frame, a space ends a non-empty one.
                For i As Integer = 0 To n - 1
                    If buf(i) = &H10 Then
                        inFrame = True
                        body.Clear()
                    ElseIf inFrame AndAlso buf(i) = &H20 Then
                        If body.Count > 0 Then
                            Handle(body)
                            inFrame = False
                        End If
                    ElseIf inFrame Then
                        body.Add(buf(i))
                    End If
                Next
            Loop
        Catch ex As IOException
            ' The other end of the pseudo-terminal pair is gone.
        End Try
    End Sub

    ''' <summary>c holds the characters of one frame: c1..c4, then two nibbles per data byte.</summary>
    Private Sub Handle(ByVal c As List(Of Byte))
        If c.Count < 4 Then Return
        Dim id1 As Integer = c(0) \ 4
        Dim mac As Integer = (c(0) Mod 4) * 16 + c(1)
        Dim id2 As Integer = c(2) \ 2
        If Not Drives.ContainsKey(mac) OrElse mac = 0 Then Return
        Dim d As Drive = Drives(mac)
        Dim data As New List(Of Byte)
        For i As Integer = 4 To c.Count - 2 Step 2
            data.Add(CByte(c(i) * 16 + c(i + 1)))
        Next
        Update(d)
        Dim r As New List(Of Byte)
        Select Case id2
            Case 7
                Reply(id1, mac, 7, r)
            Case 3
                Dim st As Long = Value(d, 20)
                r.Add(CByte(st And 255))
                r.Add(CByte((st >> 8) And 255))
                If data.Count > 2 AndAlso data(2) <> 0 Then AddValue(r, d, data(2))
                Reply(id1, mac, 2, r)
            Case 5
                If data.Count < 2 Then Return
                Dim svc As Integer = data(0)
                Dim a As Integer = data(1)
                r.Add(data(0))
                r.Add(data(1))
                If svc = 1 Then
                    If a <> 0 Then AddValue(r, d, a)
                ElseIf svc = 2 AndAlso IsReadOnly(a) Then
                    r(0) = &H82
                ElseIf svc = 2 Then
                    SetAttr(d, a, data.GetRange(2, data.Count - 2))
                    r.AddRange(data.GetRange(2, data.Count - 2))
                ElseIf svc = 5 Then
                    If a = 30 AndAlso data.Count > 2 AndAlso data(2) = 2 Then StartMove(d, d.S(40) + d.S(32))
                Else
                    r(0) = CByte(svc Or &H80)
                End If
                Reply(id1, mac, 4, r)
        End Select
    End Sub

    Private Sub Reply(ByVal id1 As Integer, ByVal mac As Integer, ByVal id2 As Integer, ByVal data As List(Of Byte))
        Dim f As New List(Of Byte) From {&H10, CByte(id1 * 4 + mac \ 16), CByte(mac Mod 16), CByte(id2 * 2), 0}
        For Each b As Byte In data
            f.Add(CByte(b \ 16))
            f.Add(CByte(b Mod 16))
        Next
        f.Add(&H20)
        mOut.Write(f.ToArray(), 0, f.Count)
        mOut.Flush()
    End Sub

    Private Function Width(ByVal a As Integer) As Integer
        Select Case a
            Case 5, 6, 22, 31, 78, 149, 168, 169, 210, 220, 230
                Return 1
            Case 4, 23 To 26, 32, 36, 40
                Return 4
            Case 43
                Return 6
            Case Else
                Return 2
        End Select
    End Function

    Private Function IsReadOnly(ByVal a As Integer) As Boolean
        Select Case a
            Case 1 To 3, 18, 20 To 26, 40 To 43, 160 To 166
                Return True
        End Select
        Return False
    End Function

    Private Sub AddValue(ByVal r As List(Of Byte), ByVal d As Drive, ByVal a As Integer)
        Dim v As Long = Value(d, a)
        For i As Integer = 0 To Width(a) - 1
            r.Add(CByte((v >> (8 * i)) And 255))
        Next
    End Sub

    Private Function Value(ByVal d As Drive, ByVal a As Integer) As Long
        Dim servoOn As Boolean = (d.S(30) And 1) = 1
        Select Case a
            Case 16, 17
                Return 0
            Case 20
                Return (d.S(20) And Not 3L) Or (d.S(30) And 1) Or If(d.Moving, 2, 0)
            Case 41
                If Not servoOn Then Return 0
                If d.S(31) = 2 Then Return d.S(37)
            Case 42
                If Not servoOn Then Return 0
                If d.S(31) = 3 Then Return d.S(38)
                If d.S(31) = 11 Then Return d.S(167) * 1000 \ Math.Max(1, d.S(214))
            Case 43
                Return (Value(d, 42) And &HFFFFL) Or ((Value(d, 41) And &HFFFFL) << 16) Or ((d.S(40) And &HFFFFL) << 32)
        End Select
        Return d.S(a)
    End Function

    ''' <summary>Incoming value bytes: the low bytes up to the native width, signed if they fill it.</summary>
    Private Sub SetAttr(ByVal d As Drive, ByVal a As Integer, ByVal b As List(Of Byte))
        Dim w As Integer = Width(a)
        Dim v As Long = 0
        For i As Integer = Math.Min(b.Count, w) - 1 To 0 Step -1
            v = v * 256 + b(i)
        Next
        If b.Count >= w AndAlso v >= (1L << (8 * w - 1)) Then v -= 1L << (8 * w)
        d.S(a) = v
        If a = 30 Then
            If (v And &H4000) <> 0 Then d.S(40) = 0
            If (v And 3) = 3 Then StartMove(d, d.S(32))
            If (v And 1) = 1 AndAlso d.S(31) = 14 Then d.DiagEnd = Clock.ElapsedMilliseconds + 1000
        End If
    End Sub

    Private Sub StartMove(ByVal d As Drive, ByVal target As Long)
        d.Moving = True
        d.Target = target
        d.MoveEnd = Clock.ElapsedMilliseconds + 300
    End Sub

    ''' <summary>Time-driven changes since the last frame: a move ends, the self-diagnosis ends, the brake slips.</summary>
    Private Sub Update(ByVal d As Drive)
        Dim now As Long = Clock.ElapsedMilliseconds
        If d.Moving AndAlso now >= d.MoveEnd Then
            d.S(40) = d.Target
            d.Moving = False
        End If
        If d.DiagEnd > 0 AndAlso now >= d.DiagEnd Then
            d.S(30) = d.S(30) And Not 1L
            d.DiagEnd = 0
        End If
        If (d.S(30) And 1) = 1 AndAlso d.S(31) = 3 AndAlso d.S(256) > 0 AndAlso Math.Abs(d.S(38)) >= d.S(256) Then
            d.Drift += now - d.Last
            d.S(40) += d.Drift \ 10
            d.Drift = d.Drift Mod 10
        End If
        d.Last = now
    End Sub

End Module
