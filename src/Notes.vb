' The notes manager ("Manage Notes") that IMPInformation and the main window's
' detail tabs open. It lists the notes of gvNotesInvoice / gvNotesType; Add, Edit and Delete open
' NotesAddEdit with gvNotesAction and gvNotesID set.
Public Class Notes

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Notes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        Me.Text = "Manage Notes: " & gvNotesInvoice
        FillNotes()
    End Sub

    ''' <summary>
    ''' Rereads the notes of this record, newest first, into the list.
    ''' </summary>
    Private Sub FillNotes()
        lvwNotes.Items.Clear()
        Try
            OleDbSelectCommand1.Parameters.Clear()
            ' OleDb binds parameters by position, so these two must stay in the order of the
            ' select command's placeholders, and a Nothing value is sent as an empty string.
            OleDbSelectCommand1.Parameters.AddWithValue("NOTES_INVOICE", If(gvNotesInvoice, ""))
            OleDbSelectCommand1.Parameters.AddWithValue("NOTES_TYPE", If(gvNotesType, ""))
            ' Emptied before each fill, so rows from the previous load are not kept alongside the
            ' reread ones.
            DS_tbl_NOTES1.Clear()
            If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
            DA_tbl_NOTES.Fill(DS_tbl_NOTES1)
            For Each r As DataRow In DS_tbl_NOTES1.tbl_NOTES.Rows
                ' The first column holds NOTES_ID as text, which OpenNote reads back with CInt to
                ' set gvNotesID.
                Dim item As ListViewItem = lvwNotes.Items.Add(r("NOTES_ID").ToString)
                item.SubItems.Add(r("NOTES_DATE").ToString)
                item.SubItems.Add(r("NOTES_ALIAS").ToString)
                item.SubItems.Add(r("NOTES_COMMENTS").ToString)
            Next
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FillNotes")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            ProcessingPause = False
        Finally
            OleDbConnection1.Close()
        End Try
        ' Set after the Finally, so a failed fill that left the list empty also disables Edit and
        ' Delete.
        btnEdit.Enabled = lvwNotes.Items.Count > 0
        btnDelete.Enabled = lvwNotes.Items.Count > 0
    End Sub

    Private Sub OpenNote(ByVal parAction As String)
        ' NEW needs no selection and leaves gvNotesID as it was, while EDIT and DELETE use the
        ' first selected item.
        If parAction <> "NEW" Then
            If lvwNotes.SelectedItems.Count = 0 Then
                MsgBox("Please select a note first.", MsgBoxStyle.OkOnly, "Manage Notes")
                Exit Sub
            End If
            gvNotesID = CInt(lvwNotes.SelectedItems(0).Text)
        End If
        gvNotesAction = parAction
        ' The dialog is modal and disposed when it closes; the list is then reread whatever the
        ' user did, so a deleted note disappears.
        Using dlg As New NotesAddEdit
            dlg.ShowDialog(Me)
        End Using
        FillNotes()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        OpenNote("NEW")
    End Sub

    ''' <summary>
    ''' Double-clicking a note also opens it for editing.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click, lvwNotes.DoubleClick
        OpenNote("EDIT")
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        OpenNote("DELETE")
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
