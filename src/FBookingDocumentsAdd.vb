' Dialog that attaches a local file to a booking. On load it fills the document-type lookup from a
' stored procedure. Picking a file stores its full path in FilePathAndName, which the save handler
' reads; save stops while that path is empty. Save then uploads the file to an Azure file share
' and inserts a document record through another stored procedure. The caller sees the outcome
' through DialogResult, which is OK only after both the upload and the insert succeed.
Imports DevExpress.XtraEditors.Controls
Imports System.IO
Imports System.Security
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports Rebex.Net
Imports System.Net.Mail
Imports System.Text.RegularExpressions 'Check Email valid
Public Class FBookingDocumentsAdd
    'A string to hold the path to the users local document directory
    Private ReadOnly LocalDocumentDirectory As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\DALRIVIO TMS\Documents\"


    'A string that holds the users selected document path and filename
    Public FilePathAndName As String = ""

    Private Sub FBookingDocumentsAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SelectDocumentTypes()
    End Sub

    Private Sub BtnAddDocumentType_Click(sender As Object, e As EventArgs) Handles BtnAddDocumentType.Click
        Dim IntUserID As Integer = My.Settings.MyUserID
        Dim DALRIVIOUtils As New ClsDALRIVIOUtilities
        ' Only a user who passes this check can open the add-type dialog.
        Dim BolAuthorised As Boolean = DALRIVIOUtils.AuthoriseUser(IntUserID, 2)
        Dim FUserForm As New FUser
        If Not BolAuthorised Then
            MessageBox.Show("You are not authorised to add a document type, please contact an administrator, an Accounts Admin or a Manager!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim FDocumentTypeForm As New FBookingDocumentsAddType
            FDocumentTypeForm.ShowDialog()
            ' The lookup is re-queried only on OK, so a newly added type appears in the list
            ' without reopening this form.
            If FDocumentTypeForm.DialogResult = DialogResult.OK Then
                SelectDocumentTypes()
            End If
            ' A form shown with ShowDialog is hidden rather than disposed when it closes, so it is
            ' disposed here.
            FDocumentTypeForm.Dispose()
        End If
    End Sub

    Private Sub BtnSelectFile_Click(sender As Object, e As EventArgs) Handles BtnSelectFile.Click
        If XtraOpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' SafeFileName is only the name, while FileName is the full path used for the upload;
            ' picking C:\Docs\a.pdf shows a.pdf and stores C:\Docs\a.pdf.
            TxtFilename.Text = XtraOpenFileDialog1.SafeFileName

            FilePathAndName = XtraOpenFileDialog1.FileName
        End If

    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Dim SourceFilePath As String = ""
        Dim AzureStorageAccount As String = My.Settings.AzureStorageAccount
        Dim AzureShareName As String = My.Settings.AzureShareName
        Dim AzureDirectory As String = My.Settings.AzureDocumentDirectory

        ' The path is empty until a file has been picked, or set by a caller since the field is
        ' public.
        If FilePathAndName = "" Then
            MessageBox.Show("Please select a file to upload")
            Exit Sub
        Else
            SourceFilePath = FilePathAndName
        End If
        Try
            Cursor.Current = Cursors.WaitCursor

            'Copy the file to the Azure FileStore
            Dim DALRIVIOUtils As New ClsDALRIVIOUtilities
            ' The upload runs before the database insert, so if the insert throws, the file is
            ' already on the share but no record exists.
            DALRIVIOUtils.CopyFileToAzureFileshare(SourceFilePath, AzureStorageAccount, AzureShareName, AzureDirectory)

            'Add a file record to the database
            Dim QueryTbl As New DataTable
            QueryTbl.Columns.Add("Name", GetType(String))
            QueryTbl.Columns.Add("Value", GetType(Object))  ' Using Object type for any data type

            ' Add parameters and their values to the query table
            QueryTbl.Rows.Add("@DocumentType", LookUpDocumentType.GetColumnValue("DocumentTypeKey"))
            QueryTbl.Rows.Add("@AddedBy", My.Settings.MyEmailAddress)
            QueryTbl.Rows.Add("@FileName", TxtFilename.Text)
            ' Both the stored and the cloud file name take the displayed name without its
            ' directory.
            QueryTbl.Rows.Add("@CloudFileName", TxtFilename.Text)
            QueryTbl.Rows.Add("@BookingKey", TxtBookingKey.EditValue)
            QueryTbl.Rows.Add("@Comment", MeComments.EditValue)

            ' Query the database
            Dim QueryDb As New clsDALRIVIOData
            Dim IntRecordsAffected As Integer
            IntRecordsAffected = QueryDb.InsertData(My.Settings.LiveConnectionString, "DALRIVIO_Insert_Document", QueryTbl)
            ' The wait cursor is reset before the message box so the user is not shown a busy
            ' cursor while reading it.
            Cursor.Current = Cursors.Default

            MessageBox.Show("File Added to Booking and Copied to Server!")
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Dim A2utils As New ClsDALRIVIOUtilities
            ' On failure the error is shown and emailed, and the dialog stays open without setting
            ' DialogResult.
            MessageBox.Show("The document could not be added: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The error email carries the full local path, the booking key, the user's name and
            ' the exception message.
            A2utils.SendErrorEmail("Error copying Document to Azure: BtnSave_Click", FilePathAndName, TxtBookingKey.Text, My.Settings.FirstName & " " & My.Settings.LastName, ex.Message)

        End Try

    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        ' Closing with Cancel tells the caller that nothing was added.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub SelectDocumentTypes()
        Try
            ' Query the database
            Dim CheckDb As New clsDALRIVIOData
            Dim CheckTbl As DataTable
            CheckTbl = CheckDb.SelectData(My.Settings.LiveConnectionString, "DALRIVIO_Select_Document_Types", Nothing)

            'Populate List with record set
            If CheckTbl.Rows.Count <> 0 Then
                LookUpDocumentType.Properties.DataSource = CheckTbl
                LookUpDocumentType.Properties.DisplayMember = "Description"
                ' Using the description as value member means the editor's value is the text, so
                ' the save handler fetches the key column separately.
                LookUpDocumentType.Properties.ValueMember = "Description"
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

End Class
