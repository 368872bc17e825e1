Imports System.IO
Imports DevExpress.XtraEditors
''' <summary>
''' Lists a booking's documents, adds one through FBookingDocumentsAdd and opens one by copying it
''' from the file share into Documents\DALRIVIO TMS\Documents. The caller sets Customer,
''' TxtBookingNo and TxtAzureDirectory before showing it.
''' </summary>
Public Class FBookingDocuments
    Public Customer As String = ""

    Private Sub FBookingDocuments_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TxtCustomer.Text = Customer
        SelectDocuments()
    End Sub

    Private Sub BtnAddDocument_Click(sender As Object, e As EventArgs) Handles BtnAddDocument.Click
        Dim frm As New FBookingDocumentsAdd
        frm.TxtBookingKey.Text = TxtBookingNo.Text
        ' FBookingDocumentsAdd uploads into the folder of the AzureDocumentDirectory setting.
        My.Settings.AzureDocumentDirectory = TxtAzureDirectory.Text
        frm.ShowDialog()
        If frm.DialogResult = DialogResult.OK Then
            SelectDocuments()
        End If
        frm.Dispose()
    End Sub

    Private Sub BtnOpenDocument_Click(sender As Object, e As EventArgs) Handles BtnOpenDocument.Click
        If GridView1.RowCount = 0 Then
            XtraMessageBox.Show("Please select a Document!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim FileName As String = GridView1.GetFocusedRowCellValue("FileName")
        Dim LocalFile As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\DALRIVIO TMS\Documents\" & FileName

        Try
            Cursor.Current = Cursors.WaitCursor

            ' The copy comes from the booking's folder, which BtnAddDocument_Click uploads into.
            If File.Exists(LocalFile) Then File.Delete(LocalFile)
            Dim DALRIVIOUtils As New ClsDALRIVIOUtilities
            DALRIVIOUtils.CopyFileFromAzureFileshare(FileName, My.Settings.AzureStorageAccount, My.Settings.AzureShareName, TxtAzureDirectory.Text)

            ' The copy finishes on this thread after the call returns, so wait until the file is
            ' written and closed.
            Dim Deadline As DateTime = Now.AddSeconds(30)
            Do Until FileIsComplete(LocalFile) Or Now > Deadline
                Application.DoEvents()
                Threading.Thread.Sleep(100)
            Loop
            Cursor.Current = Cursors.Default

            If Not FileIsComplete(LocalFile) Then
                XtraMessageBox.Show("The Document could not be copied from the Server!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Process.Start(LocalFile)
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            XtraMessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Function FileIsComplete(ByVal FilePath As String) As Boolean
        If Not File.Exists(FilePath) Then Return False
        Try
            ' The copy holds the file open without sharing until it has finished writing.
            Using fs As New FileStream(FilePath, FileMode.Open, FileAccess.Read, FileShare.None)
            End Using
            Return True
        Catch ex As IOException
            Return False
        End Try
    End Function

    Private Sub SelectDocuments()
        Try
            Dim dtParams As New DataTable()
            dtParams.Columns.Add("Name", GetType(String))
            dtParams.Columns.Add("Value", GetType(Object))
            dtParams.Rows.Add("@BookingKey", CInt(TxtBookingNo.Text))

            Dim objData As New clsDALRIVIOData
            Dim dtDocuments As DataTable = objData.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Documents", dtParams)

            GcDocuments.DataSource = dtDocuments
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString)
        End Try
    End Sub
End Class
