''' <summary>
''' Lists tag fields of chosen audio files, lets the user edit one file's fields and writes them
''' back. Open_Click fills ListView rows via Read_Tag and keeps each path in 文件名数组 at the same
''' index; ListView1_Click copies a row into the text boxes; Save_Click rebuilds a TagInfo from them
''' for Save_Tag. The shared id3 value picks the tag kind for both reading and saving.
''' </summary>
Public Class Form1
	Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim ver As Integer
		If Init() Then
			Label13.Text = "初始化成功！"
			ver = GetVer()
			' Low 16 bits print first and high 16 bits second, so a ver of 131073 (&H20001) shows
			' as "1.2".
			Label14.Text = "版本:" & (ver And 65535).ToString() & "." & (ver >> 16).ToString()
		Else
			Label13.Text = "初始化失败！"
		End If
		id3 = 1
	End Sub
	Private Sub Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Open.Click
		Dim op As New OpenFileDialog
		With op
			.Filter = "音频文件|*.mp3;*.wma;*.wav;*.ape;*.tta;*.tak;*.wv;*.flac;*.m4a;*.ac3;*.ogg;*.mpc;*.ofr|所以文件|*.*"
			.FilterIndex = 1
			.Title = "打开文件"
			.Multiselect = True
		End With
		Dim 选中文件() As String
		Dim tagInf As TagInfo, j As Integer
		If op.ShowDialog = Windows.Forms.DialogResult.OK Then
			选中文件 = op.FileNames
			ListView1.Items.Clear()
			' Clearing the list while resizing the array keeps each row's Index equal to its
			' file's array position, which ListView1_Click relies on.
			ReDim 文件名数组(选中文件.Length - 1)
			For j = 0 To 选中文件.Length - 1
				文件名数组(j) = 选中文件(j)
				Item = New ListViewItem
				' Uses whatever id3 kind is selected at the moment of opening.
				Read_Tag(选中文件(j), id3, tagInf)
				Item.Text = tagInf.标题  '标题
				Item.SubItems.Add(tagInf.艺术家)  '艺术家
				Item.SubItems.Add(tagInf.专辑)  '专辑
				Item.SubItems.Add(tagInf.年代)  '年代
				Item.SubItems.Add(tagInf.音轨)  '音轨
				Item.SubItems.Add(tagInf.时间)  '时间
				Item.SubItems.Add(tagInf.流派)  '流派
				Item.SubItems.Add(tagInf.表演)  '表演
				Item.SubItems.Add(tagInf.歌词)  '歌词
				Item.SubItems.Add(tagInf.版权)  '版权
				Item.SubItems.Add(tagInf.备注)  '备注
				ListView1.Items.Add(Item)
			Next
		End If
	End Sub
	Private Sub ListView1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Click
		' The subitem order here must match the columns added in Open_Click and the boxes
		' Save_Click reads; year is in TextBox6 and track is in TextBox4.
		Dim mySelectedIndex As Integer = ListView1.SelectedItems(0).Index
		File.Text = 文件名数组(mySelectedIndex)
		TextBox1.Text = ListView1.SelectedItems(0).SubItems(0).Text
		TextBox2.Text = ListView1.SelectedItems(0).SubItems(1).Text
		TextBox3.Text = ListView1.SelectedItems(0).SubItems(2).Text
		TextBox6.Text = ListView1.SelectedItems(0).SubItems(3).Text
		TextBox4.Text = ListView1.SelectedItems(0).SubItems(4).Text
		TextBox5.Text = ListView1.SelectedItems(0).SubItems(5).Text
		TextBox7.Text = ListView1.SelectedItems(0).SubItems(6).Text
		TextBox8.Text = ListView1.SelectedItems(0).SubItems(7).Text
		TextBox10.Text = ListView1.SelectedItems(0).SubItems(8).Text
		TextBox9.Text = ListView1.SelectedItems(0).SubItems(9).Text
		TextBox11.Text = ListView1.SelectedItems(0).SubItems(10).Text
	End Sub

	Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save.Click
		Dim tagInf As TagInfo
		tagInf = New TagInfo()
		tagInf.标题 = TextBox1.Text
		tagInf.艺术家 = TextBox2.Text
		tagInf.专辑 = TextBox3.Text
		tagInf.音轨 = TextBox4.Text
		' Duration must be numeric; empty or non-numeric text fails the save.
		Try
			tagInf.时间 = CType(TextBox5.Text, Integer)
		Catch
			Label15.Text = "保存失败！"
			Exit Sub
		End Try
		tagInf.年代 = TextBox6.Text
		tagInf.流派 = TextBox7.Text
		tagInf.表演 = TextBox8.Text
		tagInf.版权 = TextBox9.Text
		tagInf.歌词 = TextBox10.Text
		tagInf.备注 = TextBox11.Text
		' Writes to the path shown in File using the currently selected id3 kind, which may differ
		' from the kind the row was read with.
		If Save_Tag(File.Text, id3, tagInf) Then
			Label15.Text = "保存成功！"
		Else
			Label15.Text = "保存失败！"
		End If
	End Sub

	Private Sub id3v1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles id3v1.CheckedChanged
		' Only a checked button changes id3, so unchecking one leaves the value for the other
		' handler to set.
		If (id3v1.Checked = True) Then id3 = 1
	End Sub

	Private Sub id3v2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles id3v2.CheckedChanged
		If (id3v2.Checked = True) Then id3 = 2
	End Sub
End Class
