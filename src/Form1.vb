''' <summary>
''' Version dialog opened from ヘルプ(H) → バージョン情報. It shows the program's name and version
''' as the assembly states them, and closes with the OK button.
''' </summary>
Public Class Form1

    Public Sub New()

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()
        Label1.Text = My.Application.Info.Title
        Label2.Text = "バージョン " & My.Application.Info.Version.ToString

    End Sub
End Class
