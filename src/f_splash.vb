Public NotInheritable Class f_splash

    Private Sub f_splash_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' アプリケーションのタイトルを設定します。
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ' An empty Title falls back to the assembly name without extension.
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        ' 製品バージョンをバージョン情報ラベルにフォーマットします。
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)

        ' 著作権情報をコピーライト ラベルに設定します。
        Copyright.Text = My.Application.Info.Copyright

    End Sub

End Class
