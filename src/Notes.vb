''' <summary>
''' Manage Notes: lists the notes of gvNotesInvoice and gvNotesType (newest first) and opens
''' NotesAddEdit to edit or delete the chosen one (gvNotesID, gvNotesAction "EDIT" or "DELETE").
''' </summary>
Partial Public Class Notes
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Notes_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = "Manage Notes - " & gvNotesInvoice
        FillNotes()
    End Sub

    ''' <summary>
    ''' One row per note: date, alias, comments; the row's Tag holds NOTES_ID.
    ''' </summary>
    Private Sub FillNotes()
        lvwNotes.Items.Clear()
        Try
            Dim xTable As New DataTable
            Using xConn As New System.Data.OleDb.OleDbConnection(TowAdminGlobal.SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive))
                Using xCmd As New System.Data.OleDb.OleDbCommand("SELECT NOTES_ID, NOTES_DATE, NOTES_ALIAS, NOTES_COMMENTS FROM tbl_NOTES WHERE (NOTES_INVOICE = ?) AND (NOTES_TYPE = ?) ORDER BY NOTES_DATE DESC", xConn)
                    xCmd.Parameters.AddWithValue("NOTES_INVOICE", gvNotesInvoice)
                    xCmd.Parameters.AddWithValue("NOTES_TYPE", gvNotesType)
                    Using xDA As New System.Data.OleDb.OleDbDataAdapter
                        xDA.SelectCommand = xCmd
                        xDA.Fill(xTable)
                    End Using
                End Using
            End Using
            For Each xRow As DataRow In xTable.Rows
                Dim xItem As New ListViewItem(xRow("NOTES_DATE").ToString)
                If xRow("NOTES_ALIAS").ToString = "Alias_Not_Set" Then xItem.SubItems.Add("") Else xItem.SubItems.Add(xRow("NOTES_ALIAS").ToString)
                xItem.SubItems.Add(xRow("NOTES_COMMENTS").ToString)
                xItem.Tag = CInt(xRow("NOTES_ID"))
                lvwNotes.Items.Add(xItem)
            Next
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FillNotes")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            ProcessingPause = False
        End Try
    End Sub

    Private Sub OpenNote(ByVal parAction As String)
        If lvwNotes.SelectedItems.Count = 0 Then
            MsgBox("Please select a note", MsgBoxStyle.OkOnly, "No Note Selected")
            Exit Sub
        End If
        gvNotesID = CInt(lvwNotes.SelectedItems(0).Tag)
        gvNotesAction = parAction
        Using xNote As New NotesAddEdit
            xNote.ShowDialog(Me)
        End Using
        FillNotes()
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click, lvwNotes.DoubleClick
        OpenNote("EDIT")
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        OpenNote("DELETE")
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
