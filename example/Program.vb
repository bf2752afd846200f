''' <summary>
''' Calls a few operations of WfpNetService at the endpoint named in App.config and prints what
''' came back.
''' </summary>
Module Program
    
    ''' <summary>
    ''' Main runs its calls in order: two plain synchronous calls, a synchronous DataSet round trip,
    ''' then one asynchronous call whose completion it waits for before returning.
    ''' </summary>
    Sub Main()
        Dim service As New WfpNetService()
        Console.WriteLine("Endpoint: " & service.Url)
        Console.WriteLine("GetDate: " & service.GetDate())
        Console.WriteLine("GetWebFirma: " & service.GetWebFirma("demo", "secret"))
        
        ' Columns.Add with only a name makes a String column, so Nr holds text while Menge is
        ' typed as Double.
        Dim polter As New DataSet("Upload")
        Dim table As DataTable = polter.Tables.Add("Polter")
        table.Columns.Add("Nr")
        table.Columns.Add("Menge", GetType(Double))
        table.Rows.Add("P-1", 12.5)
        Dim answer As DataSet = service.ListenPool("demo", "secret", "Firma", "1.0", polter)
        ' Each table of the answer is printed row by row, with each row's values joined by commas.
        For Each answerTable As DataTable In answer.Tables
            For Each row As DataRow In answerTable.Rows
                Console.WriteLine("ListenPool " & answerTable.TableName & ": " & String.Join(", ", row.ItemArray))
            Next
        Next
        
        ' The event keeps Main from returning before the completion handler has run; without
        ' WaitOne the process could end first.
        Dim done As New ManualResetEvent(False)
        AddHandler service.GetStammdatenCompleted,
            Sub(sender, e)
                ' A failed asynchronous call reports its exception in e.Error instead of throwing,
                ' and reading e.Result then would throw.
                If e.Error IsNot Nothing Then
                    Console.WriteLine("GetStammdatenAsync failed: " & e.Error.Message)
                Else
                    Console.WriteLine("GetStammdatenAsync (" & CStr(e.UserState) & "): " & e.Result)
                End If
                done.Set()
            End Sub
        service.GetStammdatenAsync("demo", "Firma", "secret", "call 1")
        done.WaitOne()
    End Sub
End Module
