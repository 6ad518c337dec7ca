' Shows the postcard layout designs as thumbnail icons so the user can pick one, previewing the
' selected design with its comment. On load, the design list is read, then Initialize fills the
' image list and list view, and SetDefaultValue makes the first selection, which fires the
' selection handler to draw the preview. Each list item's ImageKey and Name hold the design code,
' which the handlers use to look up the design again. Pressing Next saves the chosen design to the
' user settings and asks the parent menu form to move to the settings page.
Imports System.IO
Imports LibCommon
Imports LibCommon.HagakiDesign

Public Class FrmNaviLayout

    '**********************************************************************************
    '*　クラス名        ：FrmNaviLayout
    '*　クラス概要      :ナビゲーションの「レイアウト選択」(Up)
    '**********************************************************************************

#Region "宣言"
    ''' <summary>
    ''' Icon size for the list view images, set to 32x32 in the shared constructor and used both for
    ''' the image list and for the icon thumbnails.
    ''' </summary>
    Private Shared IMAGE_SIZE As Size
    Public Shared HAGAKI_DESIGN_DIR As String
    Private _DesignList As HagakiDesign.LayoutList

    Shared Sub New()
        IMAGE_SIZE = New Size(32, 32)
        HAGAKI_DESIGN_DIR = HagakiDesign.HAGAKI_DESIGN_DIR
    End Sub
#End Region

#Region "フォームモジュール"

#Region "ロード"

    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'デザインリスト生成
        _DesignList = New HagakiDesign.LayoutList
        ' The list must be loaded before Initialize and SetDefaultValue run, since both read from
        ' it.
        _DesignList.Load(Setting.Ini.Instance.UseCustom)

        '初期処理
        Call Initialize()

        '既定値セット
        Call SetDefaultValue()
    End Sub
#End Region

#Region "ボタン"
    ''' <summary>
    '''  次へボタン押下処理(Up)
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub cmdNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        ' The form is hosted inside the menu form, and navigation is done through that parent.
        Dim menuForm As FrmMenu = CType(Me.ParentForm, FrmMenu)
        'メニュー画面のナビゲーションをサイクル可能にする
        menuForm.EnabledNaviButton(menuForm.cmdNaviLayout, True)

        '未選択チェック
        If lvLayout.SelectedItems.Count = 0 Then
            MsgBox.ShowExclamation(MsgText.Default.ErrSelect, "レイアウト")
            lvLayout.Focus()
            ' Nothing is saved and no navigation happens until a layout is selected.
            Exit Sub
        End If

        'デザインコードを取得
        Dim item As HagakiDesign.LayoutItem = _DesignList.GetLayoutItem(CType(lvLayout.SelectedItems(0).ImageKey, Integer))
        'レイアウトをユーザー情報として設定
        Setting.User.Instance.Layout = item
        ' The chosen layout item is stored on the user settings and saved straight away, so the
        ' next visit can reselect it by design code.
        Setting.User.Save()

        '遷移
        menuForm.ShowNaviForm(menuForm.cmdNaviSetting, True)

    End Sub


#Region "ListViewコントロールのリスト項目変更時の処理"
    Public Sub ListView_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles lvLayout.ItemSelectionChanged
        Dim destImage As Image
        Dim srcImage As Image

        ' The previous preview is disposed before being replaced so its bitmap is released on
        ' every selection change.
        If Not pbLayout.Image Is Nothing Then
            pbLayout.Image.Dispose()
            pbLayout.Image = Nothing
        End If

        'デザインコードから該当アイテムを取得
        Dim item As HagakiDesign.LayoutItem = _DesignList.GetLayoutItem(CType(e.Item.ImageKey, Integer))
        Dim filePath As String = IO.Path.Combine(HAGAKI_DESIGN_DIR, item.DspFileNm)
        '画像リサイズ
        srcImage = Image.FromFile(filePath)
        destImage = CreateThumbnail(srcImage, pbLayout.Width, pbLayout.Height)
        ' Image.FromFile keeps the file open while the image lives, so the source is disposed once
        ' the separate thumbnail bitmap has been drawn.
        srcImage.Dispose()
        pbLayout.Image = destImage

        Me.lblAtenaComment.Text = item.Comment1
    End Sub

#End Region
#End Region

#End Region

#Region "Privateメソッド"

    ''' <summary>
    ''' 初期処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Initialize()
        Dim item As HagakiDesign.LayoutItem

        '(1)イメージリストのセットと設定
        ilLayout.ImageSize = IMAGE_SIZE

        With lvLayout
            .View = View.LargeIcon
            .LargeImageList = ilLayout
            .MultiSelect = False
            .ShowItemToolTips = True
            .HideSelection = False
        End With

        '(3)レイアウトタイトル設定
        Me.lblAtenaComment.Text = String.Empty

        '(4)レイアウトリスト設定
        Dim destImage As Image, srcImage As Image

        ' The handler is detached while items are added and reattached afterwards, so the preview
        ' is first drawn by the selection SetDefaultValue makes.
        RemoveHandler Me.lvLayout.ItemSelectionChanged, AddressOf ListView_ItemSelectionChanged

        For i As Integer = 0 To _DesignList.Count - 1
            item = _DesignList(i)
            ' Designs with no display file are skipped, so list view positions need not match list
            ' indexes, and lookups go by design code instead.
            If String.IsNullOrEmpty(item.DspFileNm) = False Then
                Dim filePath As String = IO.Path.Combine(HAGAKI_DESIGN_DIR, item.DspFileNm)
                srcImage = Image.FromFile(filePath)
                destImage = CreateThumbnail(srcImage, IMAGE_SIZE.Width, IMAGE_SIZE.Height)
                srcImage.Dispose()

                'ImageListの作成
                ilLayout.Images.Add(item.DesignCd.ToString(), destImage)
                '設定されたImageListのKeyに対する画像を用いて、ListViewItemを作成
                Dim lvi As New ListViewItem
                ' The Name is the key that ContainsKey and Items(key) use in SetDefaultValue.
                lvi.Name = item.DesignCd.ToString()
                lvi.Text = item.DesignNm
                lvi.ToolTipText = item.Comment1
                lvi.ImageKey = item.DesignCd.ToString()
                ' アイコンがLargeの時にTextもあらかじめ設定されている必要がある
                ' Listへヘッダー＆ヘッダー情報の登録
                Me.lvLayout.Items.Add(lvi)
            End If
        Next

        AddHandler Me.lvLayout.ItemSelectionChanged, AddressOf ListView_ItemSelectionChanged


    End Sub

#Region "既定値を設定"
    ''' <summary>
    ''' Reselects the layout saved in the user settings if it is in the list, otherwise the first
    ''' item.
    ''' </summary>
    Private Sub SetDefaultValue()
        'デフォルトフォーカス設定
        '1件目を選択する

        If Not Setting.User.Instance.Layout Is Nothing AndAlso _
           lvLayout.Items.ContainsKey(Setting.User.Instance.Layout.DesignCd.ToString()) Then

            lvLayout.Items(Setting.User.Instance.Layout.DesignCd.ToString()).Selected = True
            lvLayout.Items(Setting.User.Instance.Layout.DesignCd.ToString()).Focused = True
        Else
            lvLayout.Items(0).Selected = True
            lvLayout.Items(0).Focused = True
        End If

    End Sub

#End Region

    ''' <summary>
    ''' サムネール生成
    ''' </summary>
    Protected Shared Function CreateThumbnail(ByVal image As Image, ByVal w As Integer, ByVal h As Integer) As Image
        ' Fits the image inside w by h while keeping its aspect ratio, centered on white. For a
        ' 400x300 image into 32x32, scaleW is 0.08 and scaleH about 0.107, so scale is 0.08,
        ' giving 32x24 drawn at (0,4).
        Dim bm As New Bitmap(w, h)
        '画像としてはReadOnlyのようだが、なぜかDrawingできる。
        Using g As Graphics = Graphics.FromImage(bm)
            g.FillRectangle(Brushes.White, 0, 0, w, h)

            'サムネイルの縮尺
            Dim scaleW As Double = CDbl(w) / CDbl(image.Width)
            Dim scaleH As Double = CDbl(h) / CDbl(image.Height)
            Dim scale As Double = Math.Min(scaleW, scaleH)

            '描画領域を決定
            Dim dw As Integer = CInt(image.Width * scale)
            Dim dh As Integer = CInt(image.Height * scale)
            Dim r As New Rectangle((w - dw) \ 2, (h - dh) \ 2, dw, dh)

            g.DrawImage(image, r)
            ' One pixel is taken off the width and height so the black border falls inside the
            ' drawn area.
            g.DrawRectangle(Pens.Black, r.X, r.Y, r.Width - 1, r.Height - 1)
            g.Dispose()
        End Using
        Return bm
    End Function

#End Region


End Class
