' Calls every operation of the server for one mover company and prints each result.
Module Example
    Sub Main()
        ' The parameterless constructor takes its binding and address from the client's endpoint
        ' in the application configuration.
        Dim client As New MoveManLiveLinker.MoveManLiveServer.Service1SoapClient()
        Const company As Integer = 42
        ' The seventeen strings fill ClientTitle through ClientNotes in their Order, and the empty
        ' strings are the unused address lines.
        Console.WriteLine("SubmitEnquiries: " & client.SubmitEnquiries(company, "Mrs", "Ann", "Smith", "1 High Street", "Oldtown", "", "", "OT1 1AA", "01234 567890", "07700 900123", "ann@example.com", "2 New Road", "Newtown", "", "", "NT2 2BB", "Piano in the lounge"))
        Console.WriteLine("GetEnquiries: " & client.GetEnquiries(company))
        Console.WriteLine("SetQuestions: " & client.SetQuestions(company, "<Questions><Q>Stairs?</Q></Questions>", "<Types><T>YesNo</T></Types>", "<Answers><A>Yes</A><A>No</A></Answers>"))
        Console.WriteLine("GetQuestions: " & client.GetQuestions(company))
        Console.WriteLine("GetJobComment: " & client.GetJobComment(company))
    End Sub
End Module
