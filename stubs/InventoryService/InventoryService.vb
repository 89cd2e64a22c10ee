''' <summary>
''' STAND-IN for the inventory web service, which cannot be had here. It serves the InventorySoap
''' contract over BasicHttpBinding on 127.0.0.1 and keeps in memory, for each kind of list and each
''' (Resto, Cycle), the list last pushed and when. The site-licence answers (SetKey, OkToProcess,
''' RestoActive) always refuse.
''' Start: mono InventoryService.exe PORT
''' </summary>
<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple)>
Public Class InventoryService
    Implements InventorySoap

    Private ReadOnly Lists As New Dictionary(Of String, ArrayOfString)
    Private ReadOnly Pushed As New Dictionary(Of String, Date)

    Public Shared Function Start(ByVal Port As Integer) As ServiceHost
        Dim Host As New ServiceHost(New InventoryService(), New Uri("http://127.0.0.1:" & Port & "/Inventory.asmx"))
        Host.AddServiceEndpoint(GetType(InventorySoap), New BasicHttpBinding(), "")
        Host.Open()
        Return Host
    End Function

    Public Shared Sub Main(ByVal Args() As String)
        Dim Host As ServiceHost = Start(CInt(Args(0)))
        Console.WriteLine("Inventory stand-in listening on " & Host.BaseAddresses(0).ToString)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    Private Shared Function Key(ByVal Kind As String, ByVal Resto As String, ByVal Cycle As Integer) As String
        Return Kind & "|" & Resto & "|" & Cycle
    End Function

    Private Function Push(ByVal Kind As String, ByVal Resto As String, ByVal Cycle As Integer, ByVal Filedata As ArrayOfString) As Boolean
        Dim List As New ArrayOfString
        If Filedata IsNot Nothing Then List.AddRange(Filedata)
        SyncLock Lists
            Lists(Key(Kind, Resto, Cycle)) = List
            Pushed(Key(Kind, Resto, Cycle)) = Date.Now
        End SyncLock
        Return True
    End Function

    ''' <summary>
    ''' An empty list when nothing was pushed.
    ''' </summary>
    Private Function Stored(ByVal Kind As String, ByVal Resto As String, ByVal Cycle As Integer) As ArrayOfString
        Dim List As New ArrayOfString
        SyncLock Lists
            If Lists.ContainsKey(Key(Kind, Resto, Cycle)) Then List.AddRange(Lists(Key(Kind, Resto, Cycle)))
        End SyncLock
        Return List
    End Function

    ''' <summary>
    ''' Date.MinValue when the list was never pushed.
    ''' </summary>
    Private Function LastPushed(ByVal Kind As String, ByVal Resto As String, ByVal Cycle As Integer) As Date
        SyncLock Lists
            If Pushed.ContainsKey(Key(Kind, Resto, Cycle)) Then Return Pushed(Key(Kind, Resto, Cycle))
        End SyncLock
        Return Date.MinValue
    End Function

    Public Function PushLocation(ByVal request As PushLocationRequest) As PushLocationResponse Implements InventorySoap.PushLocation
        Return New PushLocationResponse(New PushLocationResponseBody(Push("Location", request.Body.Resto, 0, request.Body.Filedata)))
    End Function

    Public Function PushWrin(ByVal request As PushWrinRequest) As PushWrinResponse Implements InventorySoap.PushWrin
        Return New PushWrinResponse(New PushWrinResponseBody(Push("Wrin", request.Body.Resto, request.Body.Cycle, request.Body.Filedata)))
    End Function

    Public Function PushInventory(ByVal request As PushInventoryRequest) As PushInventoryResponse Implements InventorySoap.PushInventory
        Return New PushInventoryResponse(New PushInventoryResponseBody(Push("Inventory", request.Body.Resto, request.Body.Cycle, request.Body.Filedata)))
    End Function

    Public Function PushTravelPath(ByVal request As PushTravelPathRequest) As PushTravelPathResponse Implements InventorySoap.PushTravelPath
        Return New PushTravelPathResponse(New PushTravelPathResponseBody(Push("TravelPath", request.Body.Resto, request.Body.Cycle, request.Body.Filedata)))
    End Function

    Public Function GetLocation(ByVal request As GetLocationRequest) As GetLocationResponse Implements InventorySoap.GetLocation
        Return New GetLocationResponse(New GetLocationResponseBody(Stored("Location", request.Body.Resto, 0)))
    End Function

    Public Function GetWrin(ByVal request As GetWrinRequest) As GetWrinResponse Implements InventorySoap.GetWrin
        Return New GetWrinResponse(New GetWrinResponseBody(Stored("Wrin", request.Body.Resto, request.Body.Cycle)))
    End Function

    Public Function GetInventory(ByVal request As GetInventoryRequest) As GetInventoryResponse Implements InventorySoap.GetInventory
        Return New GetInventoryResponse(New GetInventoryResponseBody(Stored("Inventory", request.Body.Resto, request.Body.Cycle)))
    End Function

    Public Function GetTravelPath(ByVal request As GetTravelPathRequest) As GetTravelPathResponse Implements InventorySoap.GetTravelPath
        Return New GetTravelPathResponse(New GetTravelPathResponseBody(Stored("TravelPath", request.Body.Resto, request.Body.Cycle)))
    End Function

    Public Function GetLocationLastModify(ByVal request As GetLocationLastModifyRequest) As GetLocationLastModifyResponse Implements InventorySoap.GetLocationLastModify
        Return New GetLocationLastModifyResponse(New GetLocationLastModifyResponseBody(LastPushed("Location", request.Body.Resto, 0)))
    End Function

    Public Function GetWrinLastModify(ByVal request As GetWrinLastModifyRequest) As GetWrinLastModifyResponse Implements InventorySoap.GetWrinLastModify
        Return New GetWrinLastModifyResponse(New GetWrinLastModifyResponseBody(LastPushed("Wrin", request.Body.Resto, request.Body.Cycle)))
    End Function

    Public Function GetInventoryLastModify(ByVal request As GetInventoryLastModifyRequest) As GetInventoryLastModifyResponse Implements InventorySoap.GetInventoryLastModify
        Return New GetInventoryLastModifyResponse(New GetInventoryLastModifyResponseBody(LastPushed("Inventory", request.Body.Resto, request.Body.Cycle)))
    End Function

    Public Function GetTravelPathLastModify(ByVal request As GetTravelPathLastModifyRequest) As GetTravelPathLastModifyResponse Implements InventorySoap.GetTravelPathLastModify
        Return New GetTravelPathLastModifyResponse(New GetTravelPathLastModifyResponseBody(LastPushed("TravelPath", request.Body.Resto, request.Body.Cycle)))
    End Function

    Public Function SetKey(ByVal request As SetKeyRequest) As SetKeyResponse Implements InventorySoap.SetKey
        Return New SetKeyResponse(New SetKeyResponseBody(False))
    End Function

    Public Function OkToProcess(ByVal request As OkToProcessRequest) As OkToProcessResponse Implements InventorySoap.OkToProcess
        Return New OkToProcessResponse(New OkToProcessResponseBody(False))
    End Function

    Public Function RestoActive(ByVal request As RestoActiveRequest) As RestoActiveResponse Implements InventorySoap.RestoActive
        Return New RestoActiveResponse(New RestoActiveResponseBody(False))
    End Function

End Class
