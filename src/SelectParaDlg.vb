''' <summary>
''' Builds a four-level tree (brand, sensor type, series, body entry) from the parameter data sets
''' in gDataPara, lets the user pick a body entry, and on OK writes the chosen drive type, motor
''' type, driver name and serial number back to globals. The Load handler fills TrvPara only while
''' nothing is selected. AfterSelect shows the current choice in lblSelectType. OK_Button_Click
''' parses the selected node's text and reads its top-level ancestor, so it depends on body entries
''' sitting exactly four levels deep, which is the shape Load builds.
''' </summary>
Public Class SelectParaDlg

    Private intSelectIndex As Integer
    '-------------------------------------------------------------------------------
    '　機能：初期ロード処理
    '　引数：なし
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub SelectParaDlg_Load(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles MyBase.Load

        Dim tnodeSelectNode As New TreeNode '見つかった接点がセットされる

        Dim inti As Integer
        Dim intj As Integer
        Dim intk As Integer
        Dim intl As Integer
        Dim introws As Integer
        Dim intwork As Integer
        Dim intcount As Integer
        Dim intNodeCount As Integer
        Dim intBrandCount As Integer
        Dim introwsCount As Integer
        Dim intColsCount As Integer
        Dim blnBrandCountFlg As Boolean
        Dim blnBodyCountFlg As Boolean

        Dim strBrandName As String
        Dim strBrandDisplayName As String
        Dim strDrivesubName As String
        Dim strBrandBodyCheckName As String
        Dim strDriveTypeName As String


        ' The tree is built only while TrvPara has no selection, so an existing tree and its
        ' selection are kept rather than rebuilt.
        If IsNothing(TrvPara.SelectedNode) Then
            '　ドライブの初期化
            gstrSelectDriveType = ""
            gstrSelectMotorType = ""

            lblSelectType.Text = Space(62)
            Me.Text = My.Resources.FRM_SLTPARA_MSG01 + My.Application.Info.Title
            TrvPara.HideSelection = False
            txtSerialNo.Text = gshtSerialNo

            ' One slot per data set caps the number of distinct brands. Unused slots stay Nothing,
            ' and the tree-building loop stops at the first of them.
            Dim strParaBrandBodyName(gDataPara.Length - 1) As String
            Dim tnodeBranch(gDataPara.Length - 1) As TreeNode
            Dim strParaBrandName(,) As String
            Dim tnodeBrand(,) As TreeNode
            ' tnodeBodys is indexed by the data column number intk, not by a running count, so it
            ' is sized to the total column count. A slot is reused across data sets, and a new
            ' node is created before each use.
            Dim tnodeBodys() As TreeNode

            '各パラメータデータの配列数を取得
            For inti = 0 To gDataPara.Length - 1
                '各パラメータデータの員数を数える
                introwsCount = gDataPara(inti).ArryID.Length
                '最大員数を算出
                If introwsCount >= intColsCount Then
                    ' ArryID is indexed with two subscripts, so Length counts all of its elements.
                    ' The maximum becomes a generous upper bound for the per-set series table.
                    intColsCount = introwsCount
                End If
            Next

            ' Each row of the series tables belongs to one data set and has intColsCount + 1
            ' slots, filled from index 0.
            ReDim strParaBrandName(gDataPara.Length - 1, intColsCount)
            ReDim tnodeBrand(gDataPara.Length - 1, intColsCount)

            '総パラメータデータの配列数を取得
            For inti = 0 To gDataPara.Length - 1
                '各パラメータデータの列数を数える
                intcount = intcount + gDataPara(inti).ArrayData.GetLength(1)
            Next

            '一旦大きめの領域を作ります。
            ReDim tnodeBodys(intcount)

            intBrandCount = 0

            '各パラメータデータをチェック
            For inti = 0 To gDataPara.Length - 1
                ' The brand key is "TA" joined to row 4 of the column. For example, a value of 5
                ' gives "TA5". A linear search skips keys already collected.
                For intj = 1 To gDataPara(inti).ArrayData.GetLength(1)
                    '各行:ブランド名は「TA」＋4列目
                    strBrandName = ("TA" & gDataPara(inti).ArrayData(4, intj)).ToString
                    '各行:ブランド配列に作成した名称がなかったら追加
                    blnBrandCountFlg = True
                    For introws = 0 To strParaBrandBodyName.GetLength(0) - 1
                        If strParaBrandBodyName(introws) = strBrandName Then
                            blnBrandCountFlg = False
                            Exit For
                        End If
                    Next

                    If blnBrandCountFlg Then
                        strParaBrandBodyName(intBrandCount) = strBrandName
                        intBrandCount = intBrandCount + 1
                    End If
                Next
            Next

            ' The series counter restarts for each data set, so each row of strParaBrandName is
            ' filled from index 0.
            intBrandCount = 0
            For inti = 0 To gDataPara.Length - 1
                For intj = 1 To gDataPara(inti).ArrayData.GetLength(1)
                    '各行:種類検索で使用する名称は1列目の先頭3文字
                    strBrandName = gDataPara(inti).ArrayData(1, intj).ToString.Substring(0, 3)

                    '各行:配列に作成した名称がなかったら追加
                    blnBodyCountFlg = True
                    For introws = 0 To strParaBrandName.GetLength(1) - 1
                        If strParaBrandName(inti, introws) = strBrandName Then
                            blnBodyCountFlg = False
                            Exit For
                        End If
                    Next

                    If blnBodyCountFlg Then
                        strParaBrandName(inti, intBrandCount) = strBrandName
                        intBrandCount = intBrandCount + 1
                    End If
                Next
                intBrandCount = 0
            Next

            For inti = 0 To strParaBrandBodyName.GetLength(0) - 1
                '空白に成ったら終了
                If IsNothing(strParaBrandBodyName(inti)) Then
                    ' Brands were packed from index 0, so the first Nothing marks the end of the
                    ' list.
                    Exit For
                End If

                strBrandName = strParaBrandBodyName(inti).ToString
                strBrandDisplayName = StrConv(strBrandName, vbWide)
                '種類を新たに追加
                TrvPara.Nodes.Add(strBrandDisplayName)
                ' One top-level node is added per brand, so intNodeCount is always the index of
                ' the node just added.
                tnodeSelectNode = TrvPara.Nodes.Item(intNodeCount)

                '各パラメータデータをチェック
                For intj = 0 To gDataPara.Length - 1
                    ' Series nodes are recreated for every brand. A TreeNode can belong to only
                    ' one parent, so each top-level node needs its own instances.
                    For intk = 0 To strParaBrandName.GetLength(1) - 1
                        If Not IsNothing(strParaBrandName(intj, intk)) Then
                            '下にブランド名のノードを作成
                            tnodeBrand(intj, intk) = _
                            New TreeNode(StrConv(strParaBrandName(intj, intk), vbWide))
                        End If
                    Next

                    '　パラメータデータのデータ行数分チェック
                    If gDataPara(intj).SensorName.StartsWith(strBrandName) Then
                        '　パラメータデータのデータ列数分チェック
                        For intk = 1 To gDataPara(intj).ArrayData.GetLength(1)
                            '　ドライブ名の取得
                            If strBrandName = ("TA" & gDataPara(intj).ArrayData(4, intk)).ToString Then
                                strDrivesubName = _
                                    gDataPara(intj).ArrayData(1, intk) & "/" & _
                                     gDataPara(intj).ArrayData(2, intk)

                                tnodeBodys(intk) = New TreeNode
                                tnodeBodys(intk).Text = StrConv(strDrivesubName, vbWide)

                                For intwork = 2 To gDataPara(intj).ArryID.GetLength(0)
                                    'gD921の場合、色を変える
                                    If gDataPara(intj).ArryID(intwork, 1) = 210 Then
                                        If gDataPara(intj).ArrayData(intwork + 2, intk) < 10 Then
                                            tnodeBodys(intk).BackColor = Color.LightGoldenrodYellow
                                        Else
                                            tnodeBodys(intk).BackColor = Color.AliceBlue
                                        End If
                                    End If
                                Next

                                '　モーター情報を取得
                                For intl = 0 To strParaBrandName.GetLength(1) - 1
                                    ' Series names are unique within a row of strParaBrandName, so
                                    ' a body entry is attached to at most one series node.
                                    strBrandBodyCheckName = gDataPara(intj).ArrayData(1, intk).ToString.Substring(0, 3)
                                    'モーター名称が一致している場合、そこへ接点に付け足す
                                    If strBrandBodyCheckName = strParaBrandName(intj, intl) Then
                                        tnodeBrand(intj, intl).Nodes.Add(tnodeBodys(intk))
                                    End If

                                Next
                            End If
                        Next

                        '　モーター情報を取得(機種検索用)
                        strDriveTypeName = gDataPara(intj).SensorName.Replace(strBrandName, String.Empty)
                        ' The sensor type label is SensorName with every occurrence of the brand
                        ' removed. For example, "TA5 XYZ" with brand "TA5" gives " XYZ", which is
                        ' then widened and trimmed.
                        strDriveTypeName = StrConv(strDriveTypeName, vbWide)
                        strDriveTypeName = strDriveTypeName.Trim

                        '　スッレドの追加
                        tnodeBranch(intj) = New TreeNode(strDriveTypeName)

                        '　タイプでブーランチを作成する
                        For intl = 0 To strParaBrandName.GetLength(1) - 1
                            ' Series nodes are attached even when no body entry matched them. Such
                            ' a series is a childless node at depth three.
                            If Not IsNothing(tnodeBrand(intj, intl)) Then
                                tnodeBranch(intj).Nodes.Add(tnodeBrand(intj, intl))
                            End If
                        Next
                        'TrvParaにパラメータ型と機種ノードの追加
                        tnodeSelectNode.Nodes.Add(tnodeBranch(intj))
                    End If
                Next
                ' intNodeCount advances once per brand, keeping it aligned with the node added
                ' above.
                intNodeCount = intNodeCount + 1
            Next

            ' Setting the selection raises AfterSelect. The top node has children, so the label
            ' starts in the red "not selected" state.
            TrvPara.SelectedNode = TrvPara.TopNode
        End If

    End Sub

    '-------------------------------------------------------------------------------
    '　機能：OKボタン処理
    '　引数：なし
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub OK_Button_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim mystrArray As Array
        Dim mystrBrand As Array
        Dim tnodeSelectNode As New TreeNode '見つかった接点がセットされる

        Dim strSelectTree As String
        Dim strBrand As String

        If IsNothing(TrvPara.SelectedNode) Then
            MsgBox(My.Resources.FRM_SLTPARA_ERR01, MsgBoxStyle.Exclamation)
        Else
            Dim strSelectBody As String
            tnodeSelectNode = TrvPara.SelectedNode
            ' The tree text was widened, so it is narrowed back before parsing.
            strSelectBody = _
                StrConv(tnodeSelectNode.Text, vbNarrow) '全角を半角に変換

            'ブランド名を分解
            If strSelectBody.IndexOf("/", 0) >= 0 Then

                ' For example, a body entry "ABC:1/XYZ" yields motor type "XYZ" here and drive
                ' type "ABC" below. The drive type is the part before the first ":" in the text
                ' before the "/".
                mystrArray = strSelectBody.Split("/")
                gstrSelectMotorType = mystrArray(1)
            Else
                MsgBox(My.Resources.FRM_SLTPARA_ERR02, MsgBoxStyle.Exclamation)
                ' Only the end of this handler closes the form, so the dialog stays open for
                ' correction.
                Me.DialogResult = Windows.Forms.DialogResult.None
                Exit Sub
            End If

            strBrand = mystrArray(0).ToString
            mystrBrand = strBrand.Split(":")
            gstrSelectDriveType = mystrBrand(0)

            ' Three parents up from a body entry is the top-level brand node, whose narrowed text
            ' prefixes the driver name.
            strSelectTree = StrConv(tnodeSelectNode.Parent.Parent.Parent.Text, vbNarrow)

            'ブランド名を合体
            gstrDriverName = strSelectTree & mystrBrand(0)

            ' The serial number is stored in a Short.
            If Val(txtSerialNo.Text) <= Short.MaxValue Then
                ' Val returns 0 for non-numeric text, so such input is accepted as serial number
                ' 0.
                gshtSerialNo = CShort(Val(txtSerialNo.Text))
            Else
                MsgBox(My.Resources.FRM_SLTPARA_ERR03, MsgBoxStyle.Exclamation)
                Me.DialogResult = Windows.Forms.DialogResult.None
                Exit Sub
            End If

            'ダイアログを閉じる
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    '-------------------------------------------------------------------------------
    '　機能：キャンセルボタン処理
    '　引数：なし
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        ' Globals stay as Load left them, so a cancelled dialog reports no drive or motor type if
        ' Load reset them.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    '-------------------------------------------------------------------------------
    '　機能：種類の選択処理
    '　引数：なし
    '　戻値：なし
    '-------------------------------------------------------------------------------
    Private Sub TrvPara_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TrvPara.AfterSelect

        ' A node with no children is a candidate leaf. Any node with children is reported as not
        ' selected.
        If IsNothing(e.Node.LastNode) Then

            Dim mystrArray As Array
            Dim strCurrentPath As String

            strCurrentPath = e.Node.FullPath
            'Node"\"の区切りで文字列を各々取得
            mystrArray = strCurrentPath.Split("\")
            ' FullPath uses the default backslash separator, so four parts means a body entry
            ' under brand, type and series. The label shows the brand text followed by the entry
            ' text. A childless series node has three parts and falls to the red branch.
            If mystrArray.Length = 4 Then
                lblSelectType.Text = mystrArray(0) + mystrArray(3)
                lblSelectType.BackColor = NormalColor
            Else
                '　未選択
                lblSelectType.Text = My.Resources.FRM_SLTPARA_MSG05
                lblSelectType.BackColor = RedColor
            End If
        Else
            '　未選択
            lblSelectType.Text = My.Resources.FRM_SLTPARA_MSG05
            lblSelectType.BackColor = RedColor
        End If

    End Sub

End Class
