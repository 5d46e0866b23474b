Imports System.IO
Imports System.Collections
Imports System.Runtime.InteropServices
Imports System.Runtime.Serialization.Formatters.Binary

''' <summary>
''' Lets the user remove attached files by double-clicking them, rewriting the file named in fname
''' after each removal. On close, that file is read back into Main's AttachedFiles list and Main's
''' ContextMenuStrip7 is rebuilt from it, so the file carries the result to Main.
''' </summary>
Public Class DeleteAttachedFile
    <DllImport("uxtheme", CharSet:=CharSet.Unicode)> _
    Public Shared Function SetWindowTheme(ByVal hWnd As IntPtr, _
        ByVal textSubAppName As String, _
        ByVal textSubIdList As String) As Integer

    End Function
    Dim BinFormatter As New BinaryFormatter


    Private Sub DeleteAttachedFile_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Main.AttachedFiles.Items.Clear()
        Using strm As New FileStream(fname.Text, FileMode.Open)
            Main.AttachedFiles.Items.AddRange(BinFormatter.Deserialize(strm).ToArray(GetType(ListViewItem)))
        End Using


        ' Rebuilt after the reload so that each menu entry matches an item text in AttachedFiles.
        Main.ContextMenuStrip7.Items.Clear()
        For Each item As ListViewItem In Main.AttachedFiles.Items
            Main.ContextMenuStrip7.Items.Add(item.Text, Nothing)
        Next


    End Sub

    Private Sub DeleteAttachedFile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetWindowTheme(ListFiles.Handle, "explorer", Nothing)
    End Sub

    Private Sub ListFiles_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListFiles.DoubleClick
        ' With no selection, the failing Remove is skipped and the unchanged list is still
        ' written.
        On Error Resume Next
        ListFiles.SelectedItems(0).Remove()
        ' FileMode.Create truncates the file, so it holds only the items left in ListFiles.
        Dim write_strm As New FileStream(fname.Text, FileMode.Create)
        BinFormatter.Serialize(write_strm, New ArrayList(ListFiles.Items))
        write_strm.Close()
    End Sub
End Class
