''' <summary>The Maildir that stubs/mail-server delivers into: it takes mail only over TLS.</summary>
Friend Module Mailbox
    Public ReadOnly Folder As String = Path.Combine(If(Environment.GetEnvironmentVariable("NOISY_MAILDIR"), "/var/tmp/noisy-emailer-mail"), "new")

    ''' <summary>The one message that the action delivered, as received; Nothing when none was.</summary>
    Function Delivered(ByVal action As Action) As String
        Dim before = Directory.GetFiles(Folder)
        action()
        Dim added = Directory.GetFiles(Folder).Except(before).ToList()
        If added.Count = 0 Then Return Nothing
        Return File.ReadAllText(Assert.Single(added))
    End Function
End Module
