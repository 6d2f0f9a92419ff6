' Shared module state plus declarations of TagLib.dll functions that read and write a file's tags
' through a TagInfo record passed by reference.
Imports System.Runtime.InteropServices, System.Text

Module Module1

    Public 文件名数组 As String()
    Public id3 As Integer
    Public Item As ListViewItem
    Public files() As String

#Region "32位 Win系统api声明"
    Public Declare Auto Function Init Lib "TagLib.dll" () As Boolean
    Public Declare Auto Function GetVer Lib "TagLib.dll" () As Integer
    ''' <summary>
    ''' TagInf is ByRef, so the caller supplies the structure and reads the filled fields
    ''' afterwards.
    ''' </summary>
    Public Declare Auto Sub Read_Tag Lib "TagLib.dll" (ByVal FileName As String, ByVal id3 As Integer, ByRef TagInf As TagInfo)
    ''' <summary>
    ''' Save_Tag writes from the same structure and returns the library's success flag.
    ''' </summary>
    Public Declare Auto Function Save_Tag Lib "TagLib.dll" (ByVal FileName As String, ByVal id3 As Integer, ByRef TagInf As TagInfo) As Boolean
#End Region


    ''' <summary>
    ''' Fields are passed in declaration order, so their order must match the layout TagLib.dll
    ''' expects.
    ''' </summary>
    Public Structure TagInfo
        Public 标题 As String
        Public 艺术家 As String
        Public 专辑 As String
        Public 年代 As String
        Public 音轨 As String
        Public 流派 As String
        Public 备注 As String
        Public 版权 As String
        Public 表演 As String
        Public 歌词 As String
        Public 时间 As Integer
        Public 图片 As Integer
        Public 图片大小 As Integer
    End Structure

End Module
