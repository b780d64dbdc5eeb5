' Uses the library as a program of its assembly would: My.Settings and the 13 My.Resources images.
' Run with a culture name (such as fr-FR) as its one argument to set My.Resources.Culture first.
Module Program
    Sub Main(args As String())
        If args.Length > 0 Then My.Resources.Culture = New Globalization.CultureInfo(args(0))
        Console.WriteLine("Settings: {0}, synchronized: {1}", My.Settings.GetType().FullName, My.Settings.IsSynchronized)
        My.Settings.Save()
        Dim images As New Dictionary(Of String, Drawing.Bitmap) From {
            {"2rightarrow", My.Resources._2rightarrow}, {"exit", My.Resources._exit}, {"stop", My.Resources._stop},
            {"advancedsettings", My.Resources.advancedsettings}, {"agt_back", My.Resources.agt_back},
            {"agt_forward", My.Resources.agt_forward}, {"bookmark", My.Resources.bookmark},
            {"bookmark_add", My.Resources.bookmark_add}, {"easymoblog", My.Resources.easymoblog}, {"info", My.Resources.info},
            {"internet-web-browser", My.Resources.internet_web_browser}, {"reload", My.Resources.reload},
            {"SMB Loading", My.Resources.SMB_Loading}}
        For Each image In images
            Console.WriteLine("{0}: {1}x{2}", image.Key, image.Value.Width, image.Value.Height)
        Next
    End Sub
End Module
