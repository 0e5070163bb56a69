' Reads a shape folder and an executable path from paths.ini in the application directory when the
' form is built, and shows the folder in a text box that keeps ShapePath in step with edits. On
' accept, it launches the executable, passing a quoted path to the shape file chosen by the
' numeric control.
Imports System.Text

Public Class main
    Dim ShapePath As String
    Dim ExePath As String
    Public Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, ByVal nSize As UInteger, ByVal lpFileName As String) As UInteger
    Public Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As UInteger
    Dim ShapeNum As Integer = 0

    Public Sub New()
        InitializeComponent()
        '初期化ファイル操作オブジェクトを生成（サイズは256）
        Dim ini As New StringBuilder(256)

        'INI ファイルから "shapePath" の文字列を取得
        GetPrivateProfileString("paths", "shapePath", "error shape", ini, ini.Capacity + 1, My.Application.Info.DirectoryPath + "/paths.ini")
        ' If the key is absent, the default text is copied into the buffer instead, so ShapePath
        ' becomes "error shape".
        ShapePath = ini.ToString

        'INI ファイルから "exePath" の文字列を取得
        GetPrivateProfileString("paths", "exePath", "error exe", ini, ini.Capacity + 1, My.Application.Info.DirectoryPath + "/paths.ini")
        ExePath = ini.ToString

        tx_shapePath.Text = ShapePath
    End Sub

    Private Sub num_ValueChanged(sender As Object, e As EventArgs) Handles num.ValueChanged
        ShapeNum = num.Value
    End Sub

    Private Sub tx_shapePath_TextChanged(sender As Object, e As EventArgs) Handles tx_shapePath.TextChanged
        ShapePath = tx_shapePath.Text
    End Sub

    Private Sub bt_accept_Click(sender As Object, e As EventArgs) Handles bt_accept.Click
        Try
            Dim args As String

            Dim shapehex As String = ""
            If (num.Value < 16) Then
                shapehex = "0"
            End If
            ' Pads to two hex digits, so 10 gives "0A" and 26 gives "1A".
            shapehex += Hex(num.Value)

            ' For ShapePath "shapes" and value 10 this builds "<app dir>\shapes\shape_0A.bin",
            ' quoted so that spaces stay within one argument.
            args = """" + My.Application.Info.DirectoryPath + "\" + ShapePath + "\shape_" + shapehex + ".bin"""
            Process.Start(ExePath, args)
        Catch ex As Exception
            ' Any launch failure is reported in a message box titled with the form's caption.
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
