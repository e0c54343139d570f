''' <summary>
''' MASTER > Screen Saver: up to five pictures for the kiosk's screen saver. Their file names go in
''' Room1..Room5 of the ScreenSaverTime row and the files, through ClsDMSFile, in the ScreenSaver
''' folder under the row's DMSID, where frmDisplayScreenSaver reads them.
''' </summary>
Public Class frmScreenSaver
    Private Const DMS_MODULE As String = "ScreenSaver"
    Private m_DMSID As Long = 0
    Private m_HasRow As Boolean = False
    ' File names as saved, and per slot the picked file not yet saved ("" = cleared, Nothing =
    ' unchanged).
    Private m_Saved(4) As String
    Private m_Chosen(4) As String

    Private Function Slots() As PictureBox()
        Return New PictureBox() {picRoom1, picRoom2, picRoom3, picRoom4, picRoom5}
    End Function

    Private Sub frmScreenSaver_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the first row, as frmDisplayScreenSaver does, and shows its pictures.
    ''' </summary>
    Private Sub wp_Fill()
        Dim dt As DataTable = clsDataStore.Access.FillStatementWithParameters("SELECT Room1, Room2, Room3, Room4, Room5, DMSID FROM [ScreenSaverTime]")
        m_HasRow = dt.Rows.Count > 0
        m_DMSID = 0
        If m_HasRow AndAlso Not IsDBNull(dt.Rows(0)("DMSID")) Then m_DMSID = CLng(dt.Rows(0)("DMSID"))
        For i As Integer = 0 To 4
            m_Saved(i) = If(m_HasRow, "" & dt.Rows(0)(i), "")
            m_Chosen(i) = Nothing
            ShowPicture(i, If(m_Saved(i) <> "" AndAlso m_DMSID > 0, New ClsDMSFile().RetrieveFile(m_Saved(i), DMS_MODULE, m_DMSID), ""))
        Next
    End Sub

    ''' <summary>
    ''' Shows a copy of the picture, so the file stays free to be replaced or deleted.
    ''' </summary>
    Private Sub ShowPicture(ByVal index As Integer, ByVal strPath As String)
        Dim pic As PictureBox = Slots()(index)
        pic.Image = My.Resources.No_Image
        If strPath <> "" AndAlso IO.File.Exists(strPath) Then
            Using img As Image = Image.FromFile(strPath)
                pic.Image = New Bitmap(img)
            End Using
        End If
    End Sub

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse1.Click, btnBrowse2.Click, btnBrowse3.Click, btnBrowse4.Click, btnBrowse5.Click
        Try
            Dim ofd As New OpenFileDialog
            ofd.Filter = "Images (*.jpg;*.gif;*.png;*.bmp)|*.jpg;*.jpeg;*.gif;*.png;*.bmp;*.JPG;*.JPEG;*.GIF;*.PNG;*.BMP"
            If ofd.ShowDialog() = DialogResult.OK Then
                Dim i As Integer = CInt(CType(sender, Button).Tag)
                ShowPicture(i, ofd.FileName)
                m_Chosen(i) = ofd.FileName
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear1.Click, btnClear2.Click, btnClear3.Click, btnClear4.Click, btnClear5.Click
        Dim i As Integer = CInt(CType(sender, Button).Tag)
        m_Chosen(i) = ""
        ShowPicture(i, "")
    End Sub

    ''' <summary>
    ''' Old files of changed slots are deleted first and the new ones copied after, so a new
    ''' picture may take a name another slot is giving up; then the row is written.
    ''' </summary>
    Private Sub wp_Save()
        Dim strNames(4) As String
        For i As Integer = 0 To 4
            strNames(i) = m_Saved(i)
            If m_Chosen(i) IsNot Nothing Then strNames(i) = IO.Path.GetFileName(m_Chosen(i))
        Next
        For i As Integer = 0 To 4
            For j As Integer = 0 To i - 1
                If strNames(i) <> "" AndAlso String.Equals(strNames(i), strNames(j), StringComparison.OrdinalIgnoreCase) Then
                    MsgBox("Picture " & (j + 1) & " and picture " & (i + 1) & " have the same file name (" & strNames(i) & "). Please choose another file.", vbExclamation, ProgramTitle)
                    Exit Sub
                End If
            Next
        Next
        If m_DMSID <= 0 Then m_DMSID = 1

        For i As Integer = 0 To 4
            If m_Chosen(i) IsNot Nothing AndAlso m_Saved(i) <> "" Then
                Dim fsOld As New ClsDMSFile
                fsOld.RetrieveFile(m_Saved(i), DMS_MODULE, m_DMSID)
                fsOld.DeleteFile()
                fsOld.Save(DMS_MODULE, m_DMSID)
            End If
        Next
        For i As Integer = 0 To 4
            If m_Chosen(i) <> "" Then
                Dim fsNew As New ClsDMSFile
                fsNew.ChangeFile(m_Chosen(i))
                fsNew.Save(DMS_MODULE, m_DMSID)
            End If
        Next

        If m_HasRow Then
            clsDataStore.Access.FillStatementWithParameters("UPDATE [ScreenSaverTime] SET Room1 = @p0, Room2 = @p1, Room3 = @p2, Room4 = @p3, Room5 = @p4, DMSID = @p5", strNames(0), strNames(1), strNames(2), strNames(3), strNames(4), m_DMSID)
        Else
            clsDataStore.Access.FillStatementWithParameters("INSERT INTO [ScreenSaverTime] (Room1, Room2, Room3, Room4, Room5, DMSID) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", strNames(0), strNames(1), strNames(2), strNames(3), strNames(4), m_DMSID)
        End If
        MsgBox("Record successfully saved.", MsgBoxStyle.Information, ProgramTitle)
        wp_Fill()
    End Sub

    Private Sub ToolStripButtonSave_Click(sender As Object, e As EventArgs) Handles ToolStripButtonSave.Click
        Try
            Cursor = Cursors.WaitCursor
            wp_Save()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, ProgramTitle)
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub ToolStripButtonClose_Click(sender As Object, e As EventArgs) Handles ToolStripButtonClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' frmMain opens a new screen only while its slot is Nothing.
    ''' </summary>
    Private Sub frmScreenSaver_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If GlobalVariables.frmScreenSaver Is Me Then GlobalVariables.frmScreenSaver = Nothing
    End Sub
End Class
