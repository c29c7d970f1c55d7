<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectFilter
    Inherits FZ_FormBase.FZ_FormBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.listType = New System.Windows.Forms.ListView
        Me.FilterName = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.selectFilterImgMain = New FZ_CustomControl.SetupImageWindow
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Border
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.CLASSINF_RIGHT
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(144, 447)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Border
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.CLASSINF_RIGHT
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(58, 447)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'listType
        '
        Me.listType.Columns.Add(Me.FilterName)
        Me.listType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.listType.FullRowSelect = True
        ListViewItem1.Text = "平滑化弱"
        ListViewItem2.Text = "平滑化強"
        ListViewItem3.Text = "膨張"
        ListViewItem4.Text = "収縮"
        ListViewItem5.Text = "メディアン"
        ListViewItem6.Text = "エッジ抽出"
        ListViewItem7.Text = "水平エッジ抽出"
        ListViewItem8.Text = "垂直エッジ抽出"
        ListViewItem9.Text = "エッジ強調"
        ListViewItem10.Text = "背景カット"
        ListViewItem11.Text = "ラベリングフィルタ"
        ListViewItem12.Text = "画像間演算"
        Me.listType.Items.Add(ListViewItem1)
        Me.listType.Items.Add(ListViewItem2)
        Me.listType.Items.Add(ListViewItem3)
        Me.listType.Items.Add(ListViewItem4)
        Me.listType.Items.Add(ListViewItem5)
        Me.listType.Items.Add(ListViewItem6)
        Me.listType.Items.Add(ListViewItem7)
        Me.listType.Items.Add(ListViewItem8)
        Me.listType.Items.Add(ListViewItem9)
        Me.listType.Items.Add(ListViewItem10)
        Me.listType.Items.Add(ListViewItem11)
        Me.listType.Items.Add(ListViewItem12)
        Me.listType.Location = New System.Drawing.Point(6, 7)
        Me.listType.Name = "listType"
        Me.listType.Size = New System.Drawing.Size(218, 433)
        Me.listType.TabIndex = 6
        Me.listType.View = System.Windows.Forms.View.Details
        '
        'FilterName
        '
        Me.FilterName.Text = "フィルタ名"
        Me.FilterName.Width = 218
        '
        'selectFilterImgMain
        '
        Me.selectFilterImgMain.BackColor = System.Drawing.Color.Black
        Me.selectFilterImgMain.DrawColor = System.Drawing.Color.Green
        Me.selectFilterImgMain.DrawWidth = 2
        Me.selectFilterImgMain.FrameColor = System.Drawing.Color.LightBlue
        Me.selectFilterImgMain.FrameVisible = False
        Me.selectFilterImgMain.FrameWidth = CType(2, UInteger)
        Me.selectFilterImgMain.Image = Nothing
        Me.selectFilterImgMain.ImageGraphic = Nothing
        Me.selectFilterImgMain.Location = New System.Drawing.Point(230, 7)
        Me.selectFilterImgMain.magnification = -1
        Me.selectFilterImgMain.Name = "selectFilterImgMain"
        Me.selectFilterImgMain.origin = New System.Drawing.Point(0, 0)
        Me.selectFilterImgMain.Size = New System.Drawing.Size(640, 480)
        Me.selectFilterImgMain.subNo = 0
        Me.selectFilterImgMain.TabIndex = 7
        Me.selectFilterImgMain.throughDisp = False
        Me.selectFilterImgMain.TransparentBackground = True
        Me.selectFilterImgMain.unitNo = -1
        Me.selectFilterImgMain.ZoomPosX = 0
        Me.selectFilterImgMain.ZoomPosY = 0
        Me.selectFilterImgMain.ZoomRate = 100
        '
        'SelectFilter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(876, 500)
        Me.Controls.Add(Me.selectFilterImgMain)
        Me.Controls.Add(Me.listType)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SelectFilter"
        Me.Text = "フィルタ内容選択"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents listType As System.Windows.Forms.ListView
    Friend WithEvents selectFilterImgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents FilterName As System.Windows.Forms.ColumnHeader
End Class
