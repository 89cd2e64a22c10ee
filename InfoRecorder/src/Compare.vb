' Loads two fixed-width count files and a description file into dictionaries keyed by an
' 8-character code. It then fills DataGridViewCompare with one row per code, showing both counts
' and their difference. The three FileInfo properties must be set before the form loads, because
' Compare_Load builds the dictionaries straight from them and then builds the grid from those
' dictionaries. The two buttons copy either the selected cells or the whole grid to the clipboard.
Imports System.IO
Public Class Compare

    Private m_Count As FileInfo
    Private m_CountCopy As FileInfo
    Private m_Master As FileInfo

    Public Property Count() As FileInfo
        Get
            Return Me.m_Count
        End Get
        Set(ByVal value As FileInfo)
            Me.m_Count = value
        End Set
    End Property
    Public Property CountCopy() As FileInfo
        Get
            Return Me.m_CountCopy
        End Get
        Set(ByVal value As FileInfo)
            Me.m_CountCopy = value
        End Set
    End Property
    Public Property Master() As FileInfo
        Get
            Return Me.m_Master
        End Get
        Set(ByVal value As FileInfo)
            Me.m_Master = value
        End Set
    End Property

    ''' <summary>
    ''' These three are filled only by BuildCollections, and BuildView reads them, so BuildView must
    ''' run after BuildCollections.
    ''' </summary>
    Private MyCount As Dictionary(Of String, Double)
    Private MyCountCopy As Dictionary(Of String, Double)
    Private MyMaster As Dictionary(Of String, String)

    Public Sub BuildCollections()

        MyCount = New Dictionary(Of String, Double)
        MyCountCopy = New Dictionary(Of String, Double)
        MyMaster = New Dictionary(Of String, String)

        Dim line As String = ""
        ' The caption shows the creation times of both count files, with the Count file first.
        Me.Text = GTrans("Inventaire du") & " " & m_Count.CreationTime.ToString & " vs " & m_CountCopy.CreationTime.ToString
        Dim sr As StreamReader = New StreamReader(m_Count.FullName)
        Do Until sr.Peek = -1
            line = sr.ReadLine
            ' Only lines of exactly 17 characters are read. The first 8 characters are the key and
            ' the next 9 are converted to Double, so "12345678000001500" gives key "12345678" and
            ' value 1500. A repeated key makes Add throw, and a non-numeric amount makes the
            ' conversion throw.
            If line.Length = 17 Then
                MyCount.Add(line.Substring(0, 8), line.Substring(8, 9))
            End If
        Loop

        sr.Close()
        sr = New StreamReader(m_CountCopy.FullName)
        Do Until sr.Peek = -1
            line = sr.ReadLine
            If line.Length = 17 Then
                MyCountCopy.Add(line.Substring(0, 8), line.Substring(8, 9))
            End If
        Loop

        sr.Close()
        sr = New StreamReader(m_Master.FullName)
        Do Until sr.Peek = -1
            line = sr.ReadLine
            ' A line needs at least 25 characters. Characters 9 to 23 become the description and
            ' anything after them is ignored. A repeated key makes Add throw.
            If line.Length > 24 Then
                MyMaster.Add(line.Substring(0, 8), line.Substring(8, 15))
            End If
        Loop
        sr.Close()

    End Sub

    Public Sub BuildView()

        Dim wrin As String = ""
        Dim ValCount As Double
        Dim ValCountCopy As Double
        Dim delta As Double = 0
        Dim Descriptif As String = ""

        ' Clearing first lets BuildView run again without duplicating rows.
        DataGridViewCompare.Rows.Clear()

        ' Each Count key gives one row, with 0 when the copy has no value for it: count 10 and
        ' copy 4 give delta 6. Values are passed in the grid's column order of key, description,
        ' count, copy and delta.
        For Each job As KeyValuePair(Of String, Double) In MyCount
            wrin = job.Key
            ValCount = job.Value
            If MyCountCopy.ContainsKey(wrin) Then
                ValCountCopy = MyCountCopy.Item(wrin)
            Else
                ValCountCopy = 0
            End If
            delta = ValCount - ValCountCopy

            If MyMaster.ContainsKey(wrin) Then
                Descriptif = MyMaster.Item(wrin)
            Else
                Descriptif = ""
            End If
            Me.DataGridViewCompare.Rows.Add(wrin, Descriptif, ValCount, ValCountCopy, delta)
        Next

        ' This loop adds only keys missing from Count, so no key appears twice. The count is 0 and
        ' the delta is negative, so a copy value of 3 gives -3.
        For Each job As KeyValuePair(Of String, Double) In MyCountCopy
            wrin = job.Key
            ValCountCopy = job.Value
            If MyCount.ContainsKey(wrin) Then

            Else
                ValCount = 0
                delta = ValCount - ValCountCopy

                If MyMaster.ContainsKey(wrin) Then
                    Descriptif = MyMaster.Item(wrin)
                Else
                    Descriptif = ""
                End If
                Me.DataGridViewCompare.Rows.Add(wrin, Descriptif, ValCount, ValCountCopy, delta)
            End If
        Next
    End Sub

    Private Sub Compare_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GTrans.TranslateContainer(Me)
        BuildCollections()
        BuildView()
    End Sub

    Private Sub ButtonToClipBoard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonToClipBoard.Click
        ' Copies the selected cells, and True keeps the data on the clipboard after the
        ' application exits.
        Dim CopyContent As DataObject = DataGridViewCompare.GetClipboardContent
        Clipboard.SetDataObject(CopyContent, True)
    End Sub

    Private Sub ButtonCopyAllToClipBoard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCopyAllToClipBoard.Click
        ' Selects every cell so the whole grid is copied, then clears the selection it made.
        Me.DataGridViewCompare.SelectAll()
        Dim CopyContent As DataObject = DataGridViewCompare.GetClipboardContent
        Clipboard.SetDataObject(CopyContent, True)
        DataGridViewCompare.ClearSelection()
    End Sub
End Class
