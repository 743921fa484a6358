''' <summary>
''' Example: fetches the accounts held for a code, asynchronously, and prints them.
''' Usage: FetchAcntsExample.exe CODE [KEYWORD]
''' </summary>
Module Program

    Private ReadOnly done As New System.Threading.ManualResetEvent(False)

    Sub Main(ByVal args() As String)
        Dim service As New FetchAcnts.webref1.WebService()
        AddHandler service.GetAccountsDataCompleted, AddressOf OnCompleted
        service.GetAccountsDataAsync(args(0), If(args.Length > 1, args(1), ""), args(0))
        done.WaitOne()
    End Sub

    Private Sub OnCompleted(ByVal sender As Object, ByVal e As FetchAcnts.webref1.GetAccountsDataCompletedEventArgs)
        If e.Error Is Nothing Then
            Console.WriteLine("Accounts of " & CStr(e.UserState) & ":")
            Console.WriteLine(e.Result)
        Else
            Console.WriteLine(e.Error.Message)
        End If
        done.Set()
    End Sub
End Module
