''' <summary>
''' Shows the application's global settings in an editable grid, lets the user save changed values,
''' and lets them copy or delete the settings of earlier versions. On load, the entries of
''' GlobSettings fill SettingTable, and the grid binds to that table. Save looks for rows whose
''' state is Modified, so CreateSettingTable must accept its own rows before any edit. Copying from
''' an old version only changes rows in the table, and Save must still be pressed to write them. The
''' value of the GEncryptedKeyName entry goes through LooseUnProtect on load and LooseProtect on
''' save.
''' </summary>
Public Class Admin
    Private SettingTable As DataTable
    ''' <summary>
    ''' This reader is opened for the running ProductVersion, while ButtonCopyFrom_Click opens a
    ''' second reader for the version picked in the combo box.
    ''' </summary>
    Dim GlobSettings As New GlobalConfigReader(Application.CompanyName, Application.ProductName, Application.ProductVersion)

    Private Sub Admin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CreateSettingTable()
        DataGridViewSettings.DataSource = SettingTable
        RefreshVersion()
    End Sub

    Public Sub RefreshVersion()
        ComboBoxPrevious.Items.Clear()
        For Each enumver As String In GlobSettings.PreviousVersion
            ComboBoxPrevious.Items.Add(enumver)
        Next
        ' With no earlier versions, the list stays empty and nothing is selected, so Copy and
        ' Delete get an empty version text.
        If ComboBoxPrevious.Items.Count > 0 Then ComboBoxPrevious.SelectedIndex = 0
    End Sub
    Public Sub CreateSettingTable()
        SettingTable = New DataTable()

        Dim Row As DataRow
        Dim ColSetName As System.Data.DataColumn = New System.Data.DataColumn("SetName")
        Dim ColSetValue As System.Data.DataColumn

        Try
            ColSetName.DataType = System.Type.GetType("System.String")

            SettingTable.Columns.Add(ColSetName)

            ColSetValue = New System.Data.DataColumn("SetValue")
            ColSetValue.DataType = System.Type.GetType("System.String")
            SettingTable.Columns.Add(ColSetValue)

            SettingTable.Columns.Add("Desc")

            For Each kv As KeyValuePair(Of String, String) In GlobSettings.Entries

                Row = SettingTable.NewRow
                Row("SetName") = kv.Key
                Select Case kv.Key
                    Case "CanaPath"
                        Row("Desc") = "Inforecorder working folder"
                    Case "LocalSourcePath"
                        Row("Desc") = "Must be blank to use ftp "
                    Case "WebServices"
                        Row("Desc") = "Must be blank to use use ftp or local copy / http://www.inventoryhost.example//webservice/Inventory/Inventory.asmx"
                End Select
                ' The comparison reads the "Setname" column, which is the same column as "SetName"
                ' because DataTable column names ignore case by default.
                If Row("Setname") = GEncryptedKeyName Then
                    Row("SetValue") = LooseUnProtect(kv.Value)
                Else
                    Row("SetValue") = kv.Value
                End If

                SettingTable.Rows.Add(Row)
            Next

            ' This resets every loaded row to Unchanged, so the save loop only sees rows the user
            ' or a copy has changed afterwards.
            SettingTable.AcceptChanges()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        For Each Row As DataRow In SettingTable.Rows
            If Row.RowState = DataRowState.Modified Then
                ' An empty value is written as "" and never goes through LooseProtect, even for
                ' the GEncryptedKeyName row.
                If Row("SetValue").ToString.Length = 0 Then
                    GlobSettings.Update(Row("SetName"), "")
                Else
                    If Row("Setname") = GEncryptedKeyName Then
                        GlobSettings.Update(Row("SetName"), LooseProtect(Row("SetValue")))
                    Else
                        GlobSettings.Update(Row("SetName"), Row("SetValue"))
                    End If
                End If

            End If
        Next

        ' The file is rewritten only when AnyUpdate is set.
        If GlobSettings.AnyUpdate Then GlobSettings.SaveToFile()
    End Sub

    Private Sub ButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDelete.Click
        Try
            GlobSettings.DeleteOldVersion(ComboBoxPrevious.Text)
            RefreshVersion()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ButtonCopyFrom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCopyFrom.Click
        Dim OldSetting As New GlobalConfigReader(Application.CompanyName, Application.ProductName, ComboBoxPrevious.Text)
        Dim msg As String = ""
        For Each row As Object In SettingTable.Rows
            ' The code treats vbNullChar as the old reader's answer for a key it lacks, and
            ' reports that key instead of copying it.
            If OldSetting(row("SetName")) = vbNullChar Then
                msg = msg & row("setname") & " not found " & vbCrLf
            Else
                ' Setting the cell marks the row Modified, so a later Save writes it, and equal
                ' values are left untouched so they are not saved again.
                If OldSetting(row("SetName")) <> row("setvalue") Then
                    row.Item("SetValue") = OldSetting(row("SetName"))
                    msg = msg & row("setname") & " modify " & vbCrLf
                End If
            End If
        Next

        If msg = "" Then msg = "Nothing changed"
        MsgBox(msg)
        DataGridViewSettings.DataSource = SettingTable
    End Sub

    Private Sub DataGridViewSettings_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewSettings.CellContentClick

    End Sub
End Class
