''' <summary>
''' Copies command-line arguments into an EvreNiaData and prints it: the first two fill strSQL and
''' code_security, and later ones become named parameters or param.
''' </summary>
Module Program

    Sub Main(args As String())
        Dim data As New EvreNiaData With {.strSQL = args(0), .code_security = args(1), .paramlist = New Dictionary(Of String, Object)}
        For Each arg In args.Skip(2)
            ' A limit of 2 keeps any further "=" in the value, so "a=b=c" gives key "a" and value
            ' "b=c".
            Dim pair = arg.Split("="c, 2)
            If pair.Length = 2 Then
                data.paramlist(pair(0)) = pair(1)
            Else
                ' Each bare argument overwrites param, so only the last remains.
                data.param = arg
            End If
        Next
        Console.WriteLine("SQL: " & data.strSQL)
        Console.WriteLine("Security code: " & data.code_security)
        Console.WriteLine("param: " & data.param)
        For Each named In data.paramlist
            Console.WriteLine(named.Key & ": " & named.Value)
        Next
    End Sub

End Module
