' Dialog for editing the parent form's square filter coefficient mask, with one list item per
' coefficient. The constructor sizes the grid from FilterCoefSize, sets the allowed value range
' from the custom group tag, lays out the controls and highlights coefficients named in the unit's
' input assignments. Selecting an item, or ticking items in all-edit mode, routes changes from the
' value control into the item text. OK parses all items back into parentForm.FilterCoef, and
' Cancel leaves it unchanged.
Imports Microsoft.VisualBasic
Imports FZ_CustomControl
Imports FZ_FormBase.FZ_FormBase
Imports System.Drawing
Imports System.Drawing.Drawing2D
Public Class FilterCoef
    Dim parentForm As NormalForm
    ''' <summary>
    ''' Side length of the square mask; the list holds maskSize*maskSize items.
    ''' </summary>
    Dim maskSize As Integer

    Public Sub New(ByRef form As NormalForm, ByVal nowFilterNo As Integer)
        MyBase.New()
        InitializeComponent()
        parentForm = form
        Me.Text = parentForm.GetText("FilterCoef")
        btnOK.Text = parentForm.GetText("btnOK")
        btnCancel.Text = parentForm.GetText("btnCancel")
        cbAllEdit.Text = parentForm.GetText("AllSet")
        ' For example, a FilterCoefSize of 1 gives a 5x5 mask of 25 coefficients.
        maskSize = parentForm.FilterCoefSize * 2 + 3
        ' The CustomLine tag allows signed byte values from -128 to 127; any other tag limits
        ' values to 0 or 1.
        If parentForm.grpCustom.Tag = "CustomLine" Then
            vsCoef.MaxValue = 127
            vsCoef.MinValue = -128
        Else
            vsCoef.MaxValue = 1
            vsCoef.MinValue = 0
        End If

        lvCoef.Items.Clear()
        ' Each cell takes 46 px across and 17 px down, plus margins, so a 5x5 mask gives a 235 x
        ' 107 list.
        lvCoef.Size = New Size(46 * maskSize + 5, 17 * maskSize + 22)
        cbAllEdit.Location = New System.Drawing.Point(cbAllEdit.Location.X, lvCoef.Location.Y + lvCoef.Size.Height + 10)
        vsCoef.Location = New System.Drawing.Point(vsCoef.Location.X, cbAllEdit.Location.Y)
        Dim listLastCol As Integer = lvCoef.Location.X + lvCoef.Size.Width
        Dim buttonLastCol As Integer = vsCoef.Location.X + vsCoef.Size.Width + btnOK.Size.Width * 2 + 10
        ' The buttons are right-aligned to whichever is wider, the list or the control row, and
        ' the form is sized to fit that width.
        If listLastCol > buttonLastCol Then
            btnCancel.Location = New Point(listLastCol - btnCancel.Size.Width, cbAllEdit.Location.Y)
            btnOK.Location = New Point(btnCancel.Location.X - btnCancel.Width - 5, cbAllEdit.Location.Y)
            Me.Size = New System.Drawing.Size(listLastCol + 30, btnOK.Location.Y + btnOK.Height + 45)
        Else
            btnCancel.Location = New Point(buttonLastCol - btnCancel.Size.Width, cbAllEdit.Location.Y)
            btnOK.Location = New Point(btnCancel.Location.X - btnCancel.Width - 5, cbAllEdit.Location.Y)
            Me.Size = New System.Drawing.Size(buttonLastCol + 30, btnOK.Location.Y + btnOK.Height + 45)
        End If

        Dim listRow, listCol As Integer
        Dim item As ListViewItem
        ' Items are added column by column while FilterCoef is indexed row by row, so list index 7
        ' of a 5x5 mask (column 1, row 2) holds FilterCoef(11).
        For listCol = 0 To maskSize - 1
            For listRow = 0 To maskSize - 1
                item = New ListViewItem(parentForm.FilterCoef(maskSize * listRow + listCol))
                lvCoef.Items.Add(item)
                ' Cyan marks a coefficient whose identifier, such as 03_CustomLine_coef011,
                ' appears in the inputAssignment data as a CustomRank or CustomLine entry.
                If isVariableSet(nowFilterNo.ToString("00") & "_CustomRank_coef" & (maskSize * listRow + listCol).ToString("000")) Or _
                   isVariableSet(nowFilterNo.ToString("00") & "_CustomLine_coef" & (maskSize * listRow + listCol).ToString("000")) Then
                    item.BackColor = Color.Cyan
                Else
                    item.BackColor = Color.Transparent
                End If
            Next listRow
        Next listCol
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim listRow, listCol As Integer
        Dim index As Integer = 0
        ' These loops must match the constructor's order so that each list index maps back to the
        ' same FilterCoef slot.
        For listCol = 0 To maskSize - 1
            For listRow = 0 To maskSize - 1
                parentForm.FilterCoef(maskSize * listRow + listCol) = Integer.Parse(lvCoef.Items(index).Text)
                index += 1
            Next listRow
        Next listCol
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cbAllEdit_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAllEdit.CheckStateChanged
        ' In all-edit mode the list shows check boxes, and value changes go to the checked items
        ' instead of the selection.
        lvCoef.CheckBoxes = cbAllEdit.Checked
    End Sub

    Private Sub lvCoef_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvCoef.SelectedIndexChanged
        ' Only the first selected item is loaded, and only outside all-edit mode.
        If Not cbAllEdit.Checked AndAlso lvCoef.SelectedIndices.Count > 0 Then
            vsCoef.Value = Integer.Parse(lvCoef.Items(lvCoef.SelectedIndices(0)).Text)
        End If
    End Sub

    Private Sub vsCoef_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles vsCoef.ValueChanged
        If cbAllEdit.Checked Then
            Dim index As Integer
            For index = 0 To lvCoef.Items.Count - 1
                If lvCoef.Items(index).Checked Then
                    lvCoef.Items(index).Text = vsCoef.Value.ToString
                End If
            Next index
        ElseIf lvCoef.SelectedIndices.Count > 0 Then
            lvCoef.Items(lvCoef.SelectedIndices(0)).Text = vsCoef.Value.ToString
        End If
    End Sub

    ''' <summary>
    ''' Returns True when Ident equals the text before the first ':' of any ';'-separated entry in
    ''' the unit's inputAssignment data; the data is read again on each call.
    ''' </summary>
    Private Function isVariableSet(ByVal Ident As String) As Boolean
        Dim sceneVal As String = ""
        GetUnitData(parentForm.unitNo, "inputAssignment", sceneVal)
        Dim sceneLine() As String
        sceneLine = sceneVal.Split(";"c)
        Dim line As String = ""
        Dim lineVal() As String
        For Each line In sceneLine
            lineVal = line.Split(":"c)
            If lineVal(0) = Ident Then
                Return True
            End If
        Next
        Return False
    End Function

End Class
