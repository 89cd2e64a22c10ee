' Windows form that moves route, master and count text between an info recorder on a serial port,
' text files in a per-resto folder under the CanaPath setting, and Soltalor files in that same
' folder. On load it lists the six-character subfolders of CanaPath, and choosing one builds every
' file path, a new SerialPort from the Comm settings, and new InfoRecorder and SoltalorInventory
' objects bound to that folder. Every button handler relies on a selection having been made.
' Recorder buttons read or write the route, master and count files through StringToTextFile, while
' Soltalor buttons turn Soltalor files into the route and master files and the count file into the
' Soltalor inventory file.
Imports System.IO
Imports System.IO.Ports


Public Class Main
#Region "Members"

    ''' <summary>
    ''' Recreated on every resto selection and handed to InfoRecorder; it is configured but never
    ''' opened here.
    ''' </summary>
    Private MyPort As SerialPort    'Serial port to comunicate whith info recorder
    ''' <summary>
    ''' Replaced on each selection; WithEvents moves the PourcentageDone handler to the new instance
    ''' automatically.
    ''' </summary>
    Private WithEvents MyInfoRec As InfoRecorder    'class to manage info recorder
    Private WithEvents MySoltalor As SoltalorInventory 'Class to manage Soltalor files
    ''' <summary>
    ''' The FileInfo fields below are all rebuilt from the selected resto folder and the file-name
    ''' settings in ComboBoxResto_SelectedIndexChanged.
    ''' </summary>
    Private MyRoute As FileInfo     'Route file
    Private MyCount As FileInfo     'Count file
    Private MyMaster As FileInfo    'Master file
    Private MyMacRouteD As FileInfo 'Soltalor  master route d file
    Private MyMacRouteW As FileInfo 'Soltalor  master route w file
    Private MyMacRouteM As FileInfo 'Soltalor  master route m file
    Private MyMacCount As FileInfo  'Soltalor Count file
    Private MyMacMaster As FileInfo 'Soltalor Master file
    Private MyWorkingPath As DirectoryInfo 'Path directory of files 

#End Region

#Region "Events"

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        My.Settings.TakeVersionValues(New GlobalConfigReader(Application.CompanyName, Application.ProductName, Application.ProductVersion))

        ' Each subfolder of CanaPath is treated as one resto.
        Dim MyDirectory As DirectoryInfo = New DirectoryInfo(My.Settings.CanaPath) 'The orginal directory informaion
        Dim MySubDir As DirectoryInfo
        'fill combobox w/ list of resto
        ComboBoxResto.Items.Clear()
        For Each MySubDir In MyDirectory.GetDirectories
            ' Only six-character names are listed, so "123456" is added while "12345" or "1234567"
            ' is skipped.
            If MySubDir.Name.Length = 6 Then
                ComboBoxResto.Items.Add(MySubDir.Name)
            End If

        Next

        If ComboBoxResto.Items.Count > 0 Then
            ' Selecting index 0 raises SelectedIndexChanged, which sets up the paths, port and
            ' recorder for the first resto.
            ComboBoxResto.SelectedIndex = 0
        Else
            MsgBox(My.Settings.CanaPath & " has no Resto ")
        End If
    End Sub

    'get the version of info recorder
    Private Sub ButtonVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVersion.Click

        Try
            MyInfoRec.GetVersion()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    'erase the log in application
    Private Sub ButtonResetLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonResetLog.Click
        TextBoxCommInfo.Text = ""
    End Sub

    'Handle a specefic event from info recorder
    Private Sub MyInfoRec_PourcentageDone(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyInfoRec.PourcentageDone
        ' The event args must be a PercentageDone, or this implicit conversion throws an
        ' InvalidCastException.
        Dim MyPcEvent As PercentageDone = e
        ' CurrentPerc must lie between the bar's Minimum and Maximum, or ProgressBar.Value throws.
        ProgressBarDone.Value = MyPcEvent.CurrentPerc
        ProgressBarDone.Refresh()

    End Sub

    'get the count  from info recorder
    Private Sub ButtonGetCountInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGetCountInfo.Click

        Dim StrCount As String = ""
        Dim TxCount As StringToTextFile
        ' The backup name is the count file's full name plus ".previous", so "cnt.dat" is kept as
        ' "cnt.dat.previous".
        Dim CountCopy As String = MyCount.FullName & ".previous"
        TxCount = New StringToTextFile(MyCount.FullName)
        Try

            ' The recorder is read before the old file is touched, so a failed read leaves the
            ' existing count and its backup unchanged.
            StrCount = MyInfoRec.GetCount()
            ' The count about to be overwritten is kept beside it as the previous count.
            If File.Exists(MyCount.FullName) Then
                ' File.Delete does nothing when the backup is absent, and clearing it first lets
                ' File.Move succeed, since Move will not overwrite an existing file.
                File.Delete(CountCopy)
                File.Move(MyCount.FullName, CountCopy)
            End If
            If TxCount.PutTotext(StrCount, False) Then
                MsgBox("Done")
                ' The comparison form opens only after the new count was written and when both the
                ' backup and the Soltalor master exist; And evaluates both File.Exists calls.
                If File.Exists(CountCopy) And File.Exists(MyMacMaster.FullName) Then
                    Dim CompareCounts As New Compare
                    CompareCounts.Count = New FileInfo(MyCount.FullName)
                    CompareCounts.CountCopy = New FileInfo(CountCopy)
                    CompareCounts.Master = MyMacMaster
                    CompareCounts.Show()
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    'get the master from info recoder
    Private Sub ButtonGetMasterInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim StrMaster As String = ""
        Dim TxMaster As StringToTextFile
        TxMaster = New StringToTextFile(MyMaster.FullName)
        Try

            ' The master text replaces the master file's contents, because PutTotext is called
            ' with False, the same flag every write in this form uses.
            StrMaster = MyInfoRec.GetMaster()
            If TxMaster.PutTotext(StrMaster, False) Then
                MsgBox("Done")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    'get the route from  info recoder
    Private Sub ButtonGetRouteInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGetRouteInfo.Click

        Dim StrRoute As String = ""
        Dim TxRoute As StringToTextFile
        TxRoute = New StringToTextFile(MyRoute.FullName)
        Try

            ' Same flow as the master download: recorder text goes straight into the route file,
            ' and "Done" appears only when PutTotext returns True.
            StrRoute = MyInfoRec.GetRoute()
            If TxRoute.PutTotext(StrRoute, False) Then
                MsgBox("Done")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    'put the route to info recorder
    Private Sub ButtonPutRoute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPutRoute.Click

        Dim TxRoute As StringToTextFile

        TxRoute = New StringToTextFile(MyRoute.FullName)

        Try
            ' The route file's whole text, held in StringBuffer after a successful read, is what
            ' gets sent to the recorder.
            If TxRoute.ReadFromText Then
                ' When PutRoute returns False, no message is shown.
                If MyInfoRec.PutRoute(TxRoute.StringBuffer) Then
                    MsgBox("Done")
                End If
            Else
                MsgBox("Cannot read text file ")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    'put the master on info recorder
    Private Sub ButtonPutMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPutMaster.Click

        Dim TxMaster As StringToTextFile

        TxMaster = New StringToTextFile(MyMaster.FullName)


        Try
            If TxMaster.ReadFromText Then
                ' Sends the master file's contents, which ButtonGetMasterSoltalor_Click can build
                ' from the Soltalor files.
                If MyInfoRec.PutMaster(TxMaster.StringBuffer) Then
                    MsgBox("Done")
                End If
            Else
                MsgBox("Cannot read text file ")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    'Get route Info from Soltalor files
    Private Sub ButtonGetRouteSoltalor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGetRouteSoltalor.Click
        Dim StrTrfInv As String = ""
        Dim StrRoute As String = ""
        Dim TxTrfInv As StringToTextFile
        Dim TxRoute As StringToTextFile
        ' The route is built only from the monthly Soltalor route file.
        TxTrfInv = New StringToTextFile(MyMacRouteM.FullName)
        TxRoute = New StringToTextFile(MyRoute.FullName)

        ' Exists reflects the file's state when the FileInfo was created or last refreshed, which
        ' is when the resto was selected.
        If MyMacRouteM.Exists = False Then
            MsgBox(MyMacRouteM.FullName & " does not exist ")
            Exit Sub
        End If

        Try
            ' ReadFromText returns True or throws, so a file that cannot be read ends in the
            ' Catch below and nothing is written.
            If TxTrfInv.ReadFromText Then
                StrTrfInv = TxTrfInv.StringBuffer
            End If

            ' The converted text overwrites the route file, which ButtonPutRoute_Click then sends
            ' to the recorder.
            StrRoute = MySoltalor.TrfinvToRoute(StrTrfInv)

            If TxRoute.PutTotext(StrRoute, False) Then
                MsgBox("Done")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    'Progress bar Done  handle
    Private Sub ProgressBarDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgressBarDone.Click

    End Sub

#End Region

#Region "Methods"
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
#End Region

    Private Sub ButtonGetMasterSoltalor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGetMasterSoltalor.Click

        Dim StrMacMaster As String = ""
        Dim StrMaster As String = ""
        Dim StrMacRouteD As String = ""
        Dim StrMacRouteW As String = ""
        Dim StrMacRouteM As String = ""
        Dim TxMaster As StringToTextFile
        ' The result goes into the recorder's master file, not into any of the Soltalor files read
        ' below.
        TxMaster = New StringToTextFile(MyMaster.FullName)

        ' All four Soltalor files must exist before anything is read; the first missing one is
        ' reported and nothing is written.
        If MyMacRouteD.Exists = False Then
            MsgBox(MyMacRouteD.FullName & " does not exist ")
            Exit Sub
        End If

        If MyMacRouteW.Exists = False Then
            MsgBox(MyMacRouteW.FullName & " does not exist ")
            Exit Sub
        End If

        If MyMacRouteM.Exists = False Then
            MsgBox(MyMacRouteM.FullName & " does not exist ")
            Exit Sub
        End If

        If MyMacMaster.Exists = False Then
            MsgBox(MyMacMaster.FullName & " does not exist ")
            Exit Sub
        End If

        Try
            Dim TxMacRouteD As New StringToTextFile(MyMacRouteD.FullName)
            If TxMacRouteD.ReadFromText Then
                StrMacRouteD = TxMacRouteD.StringBuffer
            End If
            Dim TxMacRouteW As New StringToTextFile(MyMacRouteW.FullName)
            If TxMacRouteW.ReadFromText Then
                StrMacRouteW = TxMacRouteW.StringBuffer
            End If
            Dim TxMacRouteM As New StringToTextFile(MyMacRouteM.FullName)
            If TxMacRouteM.ReadFromText Then
                StrMacRouteM = TxMacRouteM.StringBuffer
            End If
            Dim TxMacMaster As New StringToTextFile(MyMacMaster.FullName)
            If TxMacMaster.ReadFromText Then
                StrMacMaster = TxMacMaster.StringBuffer
            End If

            ' The arguments go in a fixed order: daily, weekly and monthly route text, then the
            ' Soltalor master text.
            StrMaster = MySoltalor.TrfbruToMaster(StrMacRouteD, StrMacRouteW, StrMacRouteM, StrMacMaster)


            If TxMaster.PutTotext(StrMaster, False) Then
                MsgBox("Done")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The count file read from the recorder is converted and written to the Soltalor inventory
    ''' file; nothing is sent to the recorder.
    ''' </summary>
    Private Sub ButtonPutCount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPutCount.Click

        Dim TxCount As New StringToTextFile(MyCount.FullName)
        Dim TxMacCount As New StringToTextFile(MyMacCount.FullName)
        Dim StrMacCount As String = ""

        Try
            ' When the count file cannot be read, nothing is converted or written and no message
            ' appears.
            If TxCount.ReadFromText() Then
                ' The count text goes through RouteToItrfInv, the same SoltalorInventory object
                ' that built the route and master files.
                StrMacCount = MySoltalor.RouteToItrfInv(TxCount.StringBuffer)

                If TxMacCount.PutTotext(StrMacCount, False) Then
                    MsgBox("Done")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ComboBoxResto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxResto.SelectedIndexChanged
        ' The buttons are enabled before the folder is checked, so if it is missing the fields,
        ' port and recorder keep whatever they held from the previous selection.
        ButtonGetCountInfo.Enabled = True
        ButtonGetMasterSoltalor.Enabled = True
        ButtonGetRouteInfo.Enabled = True
        ButtonGetRouteSoltalor.Enabled = True
        ButtonPutCount.Enabled = True
        ButtonPutMaster.Enabled = True
        ButtonPutRoute.Enabled = True

        ' The path is CanaPath joined to the resto name with a backslash, so a resto "123456"
        ' gives CanaPath\123456.
        MyWorkingPath = New DirectoryInfo(My.Settings.CanaPath & "\" & ComboBoxResto.Text)
        If MyWorkingPath.Exists Then

            ' Each file name comes from settings and sits directly in the resto folder.
            MyRoute = New FileInfo(MyWorkingPath.FullName & "\" & My.Settings.RouteName)
            MyCount = New FileInfo(MyWorkingPath.FullName & "\" & My.Settings.CountName)
            MyMaster = New FileInfo(MyWorkingPath.FullName & "\" & My.Settings.MasterName)
            MyMacRouteD = New FileInfo(MyWorkingPath.FullName & "\" & My.Settings.SoltalorRouteDaily)
            MyMacRouteW = New FileInfo(MyWorkingPath.FullName & "\" & My.Settings.SoltalorRouteWeekly)
            MyMacRouteM = New FileInfo(MyWorkingPath.FullName & "\" & My.Settings.SoltalorRouteMonthly)
            MyMacCount = New FileInfo(MyWorkingPath.FullName & "\" & My.Settings.SoltalorInventory)
            MyMacMaster = New FileInfo(MyWorkingPath.FullName & "\" & My.Settings.SoltalorMaster)

            'Initialise serial port setting
            MyPort = New IO.Ports.SerialPort
            MyPort.PortName = My.Settings.CommPort
            ' Every port parameter comes from settings, so changing the line setup needs no code
            ' change.
            MyPort.BaudRate = My.Settings.CommSpeed
            MyPort.Parity = My.Settings.CommParity
            MyPort.DataBits = My.Settings.CommByteSize
            MyPort.StopBits = My.Settings.CommStop
            MyPort.Handshake = My.Settings.CommHangShake
            MyPort.ReadTimeout = My.Settings.ReadTimeOut
            MyPort.WriteTimeout = My.Settings.WriteTimeOut
            ' Parity is shown by name through ToString, while StopBits is concatenated directly
            ' and so appears as its number, giving a label such as "COM1-9600-8-None-1".
            LabelConInfo.Text = MyPort.PortName & "-" & MyPort.BaudRate & "-" & MyPort.DataBits & "-" & MyPort.Parity.ToString & "-" & MyPort.StopBits

            'Instanciation of Info recorder class
            MyInfoRec = New InfoRecorder(MyPort, TextBoxCommInfo, MyWorkingPath.FullName)

            'Instantiation of Asoltalor class
            MySoltalor = New SoltalorInventory(MyWorkingPath.FullName)
        End If

    End Sub
End Class
