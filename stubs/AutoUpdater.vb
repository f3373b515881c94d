' Stand-in for AutoUpdater.NET, which no registry here serves: a small update check. In the
' background it reads the update XML (<item><version/><url/></item>) at the address; where that
' names a newer version than the program's, it offers to open the download address. An address
' it cannot reach, or an answer it cannot read, shows nothing.
Namespace Global.AutoUpdaterDotNET

    Public Class AutoUpdater

        Public Shared Sub Start(ByVal appCast As String)
            Dim installed As Version = GetType(AutoUpdater).Assembly.GetName().Version
            System.Threading.ThreadPool.QueueUserWorkItem(Sub(state) Check(appCast, installed))
        End Sub

        Private Shared Sub Check(ByVal appCast As String, ByVal installed As Version)
            Try
                Dim answer As New System.Xml.XmlDocument()
                answer.Load(appCast)
                Dim offered As New Version(answer.SelectSingleNode("item/version").InnerText.Trim())
                Dim download As String = answer.SelectSingleNode("item/url").InnerText.Trim()
                If offered > installed Then
                    If MsgBox("Version " & offered.ToString() & " is available. Would you like to download it now?", MsgBoxStyle.YesNo, "Update") = MsgBoxResult.Yes Then
                        Process.Start(download)
                    End If
                End If
            Catch ex As Exception
            End Try
        End Sub
    End Class
End Namespace
