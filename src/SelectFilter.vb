' Lets the user pick a filter kind to insert as a processing step at position InsertNo on the
' parent NormalForm's unit, and shows a live preview of the result. The constructor fills the list
' in FilterOrderConv order. Each selection change sends exeInsertFilter to the parent, first
' sending exeRemoveFilter when an earlier pick already occupies that position, and then points the
' preview control at the step. isInseartFilter records whether a step is in place, and the Closed
' handler removes it unless the dialog ended with OK. Each SetUnitData result is copied to
' parentForm.retSelsetFilter for the caller to read.
Imports FZ_FormBase
Imports FZ_CustomControl
Imports System.Windows.Forms

Public Class SelectFilter
    Inherits FZ_FormBase.FZ_FormBase

    '-----------------------------------------------------
    ' 定数定義
    '-----------------------------------------------------
    Private Const SUBNO_ORIGINAL_PREVIEWIMAGE As Integer = 100000
    ''' <summary>
    ''' Separates the filter code from the insert position in the exeInsertFilter argument, so code
    ''' 30 at position 2 gives "30:2".
    ''' </summary>
    Private Const COLON = ":"

    '-----------------------------------------------------
    ' 変数定義
    '-----------------------------------------------------
    Private InsertNo As Integer = -1
    ''' <summary>
    ''' True selects the preview's throughDisp mode, and only when it is False does this form call
    ''' Refresh on the preview itself.
    ''' </summary>
    Private imgDispType As Boolean = False
    ''' <summary>
    ''' True while a filter this dialog inserted is present at InsertNo. It is set before the insert
    ''' call, and it is cleared when that call fails or when the Closed handler removes the step.
    ''' </summary>
    Private isInseartFilter As Boolean = False
    ''' <summary>
    ''' Maps a display position to a filter kind, which is used both as the FilterInfo row and as
    ''' the inserted code. Position 3 holds kind 30 and position 14 holds kind 29, while the rest
    ''' keep ascending order. Its 31 entries bound how many FilterInfo rows the constructor can
    ''' read.
    ''' </summary>
    Private FilterOrderConv() As Integer = {0, _
                                            1, 2, 30, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 29, _
                                            13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28}

    Private parentForm As NormalForm


    '-----------------------------------------------------
    ' New sub
    ' 処理説明：
    ' 戻り値  ：
    '-----------------------------------------------------
    Public Sub New(ByRef form As NormalForm, ByVal filterNo As Integer, ByVal imgDispFlag As Boolean)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Dim i As Integer, filterKind As Integer
        ' 親Formの取得
        parentForm = form
        InsertNo = filterNo
        imgDispType = imgDispFlag

        ' Cleared here so the parent reads 0 unless a later insert or remove reports a result.
        parentForm.retSelsetFilter = 0

        '----------------------------------------------------------
        ' 各項目にテキスト設定
        '----------------------------------------------------------
        Me.Text = parentForm.GetText("FilterSelect")
        btnOK.Text = parentForm.GetText("btnOK")
        btnCancel.Text = parentForm.GetText("btnCancel")
        listType.Columns(0).Text = parentForm.GetText("FilterName")

        ' 表示順をFilterInfoをみて決定する
        listType.Items.Clear()

        ' "NoFilter" 以外を表示する
        For i = 0 To parentForm.FilterInfo.GetLength(0) - 1
            ' List rows come from FilterInfo row FilterOrderConv(i), and rows named NoFilter are
            ' left out, so list indexes shift down by one for each skipped row before them.
            filterKind = FilterOrderConv(i)
            If parentForm.FilterInfo(filterKind, 0) <> "NoFilter" Then
                listType.Items.Add(New ListViewItem(parentForm.GetText(parentForm.FilterInfo(filterKind, 1))))
            End If
        Next i
    End Sub


    '-----------------------------------------------------
    ' フォームロード処理
    ' 処理説明：Form Load
    ' 戻り値  ：
    '-----------------------------------------------------
    Private Sub SelectFilter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' selectFilterImgMainの設定
        selectFilterImgMain.unitNo = parentForm.unitNo
        ' In through mode the work is handed to the preview control; otherwise the preview is
        ' redrawn now with the unit number just set.
        If imgDispType = False Then

            '   通過画像ではない
            selectFilterImgMain.throughDisp = False
            selectFilterImgMain.Refresh()
        Else
            selectFilterImgMain.throughDisp = True
        End If

        '----------------------------------------------------------
        ' カーソル位置制御
        '----------------------------------------------------------
        ' ListItem にフォーカスを設定する
        listType.Focus()
        ' カーソル位置設定
        listType.Items(0).Focused = True
        ' Selecting the first row raises SelectedIndexChanged, which can insert that filter
        ' straight away when the list has focus.
        listType.Items(0).Selected = True
    End Sub

    '-----------------------------------------------------
    ' 画面[メニュー]変更時の処理 
    ' 処理説明：
    ' 戻り値  ：
    '-----------------------------------------------------
    Private Sub listType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listType.SelectedIndexChanged

        Dim ret As Integer, retRemove As Integer
        Dim codeValue As Integer
        ' 戻り値初期化
        retRemove = 0
        ret = 0

        ' 選択項目が無い場合は処理を戻す
        If listType.FocusedItem Is Nothing Then Exit Sub

        '----------------------------------------------------------
        ' 次工程追加されたことが無い場合
        '----------------------------------------------------------
        If Not isInseartFilter Then

            ' catch item focus
            If listType.Focused = True Then
                ' Set KindProcess,Insert at the end
                ' 次工程 追加済み

                isInseartFilter = True

                ' The focused row plus one is looked up in FilterOrderConv, so row 2 gives code
                ' 30. This matches the displayed names only when the sole skipped NoFilter row was
                ' ordering position 0.
                codeValue = FilterOrderConv(listType.FocusedItem.Index + 1)

                ' The flag is set before this call so that a failure can clear it again, and the
                ' argument is the code, a colon, then the position.
                ret = parentForm.SetUnitData("exeInsertFilter", codeValue.ToString & COLON & InsertNo.ToString)
                parentForm.retSelsetFilter = ret
                If ret <> 0 Then
                    Call MessageDialog.Show(parentForm.GetText("ErrorMessage2"))
                    ' 次工程追加 無し
                    isInseartFilter = False
                    Exit Sub
                End If

                ' The preview follows the step after InsertNo, e.g. InsertNo 2 gives subNo 100000
                ' + 3.
                selectFilterImgMain.subNo = (InsertNo + 1) + SUBNO_ORIGINAL_PREVIEWIMAGE

            ElseIf InsertNo = 0 Then
                ' Without list focus nothing is inserted and the preview shows the base image;
                ' this branch and the next set the same value.
                selectFilterImgMain.subNo = SUBNO_ORIGINAL_PREVIEWIMAGE
            Else
                selectFilterImgMain.subNo = SUBNO_ORIGINAL_PREVIEWIMAGE
            End If


        '----------------------------------------------------------
        ' 次工程追加されたことある場合
        '----------------------------------------------------------
        Else

            ' 初期値と違う場合
            If (parentForm.UnitDataN("filterKind" & InsertNo.ToString("00")) <> 0) Then
                ' 現在表示されている次工程を削除する
                retRemove = parentForm.SetUnitData("exeRemoveFilter", InsertNo.ToString)
                ' Removal runs only when the unit value, read as filterKind03 for InsertNo 3, is
                ' nonzero. If removal fails the flag stays set, so closing without OK tries the
                ' removal again.
                parentForm.retSelsetFilter = retRemove

                If retRemove <> 0 Then
                    Call MessageDialog.Show(parentForm.GetText("ErrorMessage2"))
                    Exit Sub
                End If
            End If

            ' Same mapping as the first insert; on success the preview moves to the new step.
            codeValue = FilterOrderConv(listType.FocusedItem.Index + 1)
            ret = parentForm.SetUnitData("exeInsertFilter", codeValue.ToString & COLON & InsertNo.ToString)
            parentForm.retSelsetFilter = ret
            If ret <> 0 Then
                Call MessageDialog.Show(parentForm.GetText("ErrorMessage2"))
                ' 次工程追加 無し
                isInseartFilter = False
                Exit Sub
            End If

            selectFilterImgMain.subNo = (InsertNo + 1) + SUBNO_ORIGINAL_PREVIEWIMAGE

        End If

        ' 更新表示が必要ならば
        If imgDispType = False Then
            selectFilterImgMain.Refresh()
        End If
    End Sub


    '-----------------------------------------------------
    ' 画面[OK]ボタンクリック時の処理 
    ' 処理説明：
    ' 戻り値  ：
    '-----------------------------------------------------
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Try
            '----------------------------------------------------------
            ' catch item focus
            ' OKの場合
            '----------------------------------------------------------
            If listType.Focused = True Then
                ' OK is set only when the list holds focus; otherwise DialogResult is left
                ' unchanged, and the Closed handler treats any non-OK result as a reason to remove
                ' the inserted step.
                If listType.FocusedItem.Index >= 0 Then
                    DialogResult = Windows.Forms.DialogResult.OK
                Else
                    DialogResult = Windows.Forms.DialogResult.Cancel
                End If
            End If
            Me.Close()

        Catch ex As Exception

        End Try

    End Sub


    '-----------------------------------------------------
    ' 画面[キャンセル]ボタンクリック時の処理 
    ' 処理説明：
    ' 戻り値  ：
    '-----------------------------------------------------
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        '----------------------------------------------------------
        ' Cancel Select procedure
        '----------------------------------------------------------
        DialogResult = Windows.Forms.DialogResult.Cancel
        ' Cancel makes the Closed handler undo any filter inserted during selection.
        Me.Close()

    End Sub


    '-----------------------------------------------------
    ' 画面クローズ時の処理
    ' 処理説明：
    ' 戻り値  ：
    '-----------------------------------------------------
    Private Sub SelectFilter_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Dim ret As Integer = 0

        ' エラーの場合
        If DialogResult <> Windows.Forms.DialogResult.OK Then
            ' Rollback runs only for a step this dialog inserted, and its result replaces
            ' retSelsetFilter; no message is shown here if it fails.
            If isInseartFilter = True Then
                ret = parentForm.SetUnitData("exeRemoveFilter", InsertNo.ToString)
                isInseartFilter = False
                parentForm.retSelsetFilter = ret
            End If

        End If
    End Sub
End Class
