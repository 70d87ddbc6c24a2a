Option Strict Off
Option Explicit On

Public Class StartTests
    <Fact>
    Public Sub MainWindowOpensWithTabsListsAndProcedure()
        UI.Run(Sub()
                   Dim frm = UI.StartApp()
                   Assert.Equal(New String() {"全体の設定", "通報先の設定（音声通報）", "通報先の設定（SMS）", "送信メッセージ編集", "情報の表示"},
                                frm.TabControl1.TabPages.Cast(Of TabPage)().Select(Function(p) p.Text).ToArray())
                   Assert.Contains("設定の手順", frm.lblProsessMsg.Text)
                   ' After start, "118" is second in the ignore list and the center list holds one
                   ' entry.
                   Assert.Equal(1, G_slstIgnoreList.IndexOf("118"))
                   Assert.Equal(1, G_slstCenterList.Count)
                   ' The application directory equals the test assembly's folder, which the
                   ' backup.ini test relies on.
                   Assert.Equal(System.IO.Path.GetDirectoryName(GetType(StartTests).Assembly.Location), Global.WL21MM.My.MyProject.Application.Info.DirectoryPath)
               End Sub)
    End Sub
End Class
