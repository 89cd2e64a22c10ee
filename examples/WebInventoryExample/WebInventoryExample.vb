''' <summary>
''' Calls the inventory web service at the URL given: pushes a count list for a restaurant, reads
''' it back with its last-modify date, and asks OkToProcess.
''' Start: mono WebInventoryExample.exe http://127.0.0.1:8731/Inventory.asmx
''' </summary>
Module WebInventoryExample

    Sub Main(ByVal Args() As String)
        Dim Client As New InventorySoapClient(New BasicHttpBinding(), New EndpointAddress(Args(0)))
        Dim Count As New ArrayOfString
        Count.AddRange({"00000001000012345", "00000002000000700"})

        Console.WriteLine("PushInventory: " & Client.PushInventory("key", "123456", 1, Count))
        For Each Line As String In Client.GetInventory("key", "123456", 1)
            Console.WriteLine("GetInventory: " & Line)
        Next
        Console.WriteLine("GetInventoryLastModify: " & Client.GetInventoryLastModify("key", "123456", 1).ToString("yyyy-MM-dd HH:mm:ss"))
        Console.WriteLine("OkToProcess: " & Client.OkToProcess("key", "123456"))
        Client.Close()
    End Sub

End Module
