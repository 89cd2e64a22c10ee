''' <summary>
''' Runs the in-memory inventory service on a free loopback port and drives it through the generated
''' InventorySoapClient over BasicHttpBinding. Each list pushed under a resto and cycle must come
''' back equal from its Get call, and the last-modify calls must report a time within the test's
''' run. Client and host are closed in Finally, so a failing assertion still frees the port.
''' </summary>
Public Class WebInventoryTests

    ''' <summary>
    ''' Each kind of list goes out through its Push message contract and comes back through its Get
    ''' one, against the stand-in service.
    ''' </summary>
    <Fact>
    Public Sub ListsRoundTripThroughTheService()
        ' Port 0 lets the system pick a free port. The listener is stopped at once so the service
        ' host can bind that port.
        Dim Free As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
        Free.Start()
        Dim Port As Integer = CType(Free.LocalEndpoint, System.Net.IPEndPoint).Port
        Free.Stop()
        Dim Host As System.ServiceModel.ServiceHost = InventoryService.InventoryService.Start(Port)
        Dim Client As New InventorySoapClient(New System.ServiceModel.BasicHttpBinding(), New System.ServiceModel.EndpointAddress(Host.BaseAddresses(0)))
        Try
            ' Set one second back, so a push stamped in the same second the test started still
            ' falls within the range.
            Dim Before As Date = Date.Now.AddSeconds(-1)
            Dim Wrin As ArrayOfString = ListOf("00000001", "00000002")
            Dim Count As ArrayOfString = ListOf("00000001000012345")
            Dim Location As ArrayOfString = ListOf("FREEZER", "SHELF 2")
            Dim TravelPath As ArrayOfString = ListOf("00000002", "00000001")

            Assert.True(Client.PushWrin("key", "123456", 1, Wrin))
            Assert.True(Client.PushInventory("key", "123456", 2, Count))
            Assert.True(Client.PushLocation("key", "123456", Location))
            Assert.True(Client.PushTravelPath("key", "123456", 3, TravelPath))

            Assert.Equal(Wrin, Client.GetWrin("key", "123456", 1))
            Assert.Equal(Count, Client.GetInventory("key", "123456", 2))
            Assert.Equal(Location, Client.GetLocation("key", "123456"))
            Assert.Equal(TravelPath, Client.GetTravelPath("key", "123456", 3))
            ' Wrin was pushed for cycle 1 only, so cycle 2 finds nothing and an empty list comes
            ' back.
            Assert.Empty(Client.GetWrin("key", "123456", 2))

            Assert.InRange(Client.GetInventoryLastModify("key", "123456", 2), Before, Date.Now)
            Assert.InRange(Client.GetLocationLastModify("key", "123456"), Before, Date.Now)
        Finally
            Client.Close()
            Host.Close()
        End Try
    End Sub

    Private Shared Function ListOf(ByVal ParamArray Lines() As String) As ArrayOfString
        Dim List As New ArrayOfString
        List.AddRange(Lines)
        Return List
    End Function

End Class
