''' <summary>
''' Shows a full-screen slideshow and returns to frmUserSplash when the form is clicked or Escape or
''' Enter is pressed. On load it reads up to five image file names from the first ScreenSaverTime
''' row into DT and shows the first image. It then enables tmrChange, so ChangeScreens steps INDX
''' through DT and wraps back to zero. When no names are configured, it cycles three built-in
''' resource images instead, reusing INDX as a 0-1-2 counter. Closing resets the index, room id and
''' picture, and clears the shared GlobalVariables reference.
''' </summary>
Public Class frmDisplayScreenSaver
    ''' <summary>
    ''' Single-column table of configured file names, filled once on load. Its row count decides
    ''' between file mode and resource mode.
    ''' </summary>
    Dim DT As DataTable = New DataTable
    ''' <summary>
    ''' Position of the next image to show, either a DT row or one of the three resources.
    ''' </summary>
    Dim INDX As Integer = 0
    Dim DMSPath As String = ""
    Dim DMSRoomId As Integer = 0
    Private Sub frmDisplayScreenSaver_Click(sender As Object, e As EventArgs) Handles Me.Click
        Try
            tmrChange.Enabled = False
            frmUserSplash.LoginStatus = True
            frmUserSplash.Show()
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "DICS")
        End Try
    End Sub
    Private Sub frmDisplayScreenSaver_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            INDX = 0
            DMSRoomId = 0
            PictureBox1.Image = Nothing
            GlobalVariables.frmDisplayScreenSaver = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "DICS")
        End Try
    End Sub
    Private Sub frmDisplayScreenSaver_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Or e.KeyCode = Keys.Enter Then
            Try
                tmrChange.Enabled = False
                frmUserSplash.LoginStatus = True
                frmUserSplash.Show()
                Me.Close()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "DICS")
            End Try
        End If
    End Sub
    Private Sub frmDisplayScreenSaver_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Sizing to the screen bounds makes the form and picture cover the whole display.
            Me.Height = My.Computer.Screen.Bounds.Height
            Me.Width = My.Computer.Screen.Bounds.Width
            PictureBox1.Size = Me.Size
            FetchSelectedSaverRoom()
            ChangeScreens()
            tmrChange.Enabled = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "DICS")
        End Try
    End Sub
    Private Sub FetchSelectedSaverRoom()
        Dim dtdtc As New DataTable
        Try
            dtdtc = clsDataStore.Access.FillStatement("Select Room1,Room2,Room3,Room4,Room5,DMSID from [ScreenSaverTime]")

            If dtdtc.Rows.Count > 0 Then
                ' DMSID chooses which DMS folder ChangeScreens resolves the file names against.
                DMSRoomId = dtdtc.Rows(0)("DMSID")
                DT.Columns.Add("Room1")
                ' Columns 0 to 4 are Room1 to Room5. Null or empty entries are skipped, so DT
                ' holds zero to five names in column order.
                For indR As Integer = 0 To 4
                    Dim RoomName As String = IIf(IsDBNull(dtdtc.Rows(0)(indR)) = True, "", dtdtc.Rows(0)(indR))
                    If RoomName <> "" Then
                        Dim NewRow As DataRow = DT.NewRow
                        NewRow(0) = RoomName
                        DT.Rows.Add(NewRow)
                    End If
                Next
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "DICS")
        End Try
    End Sub
    Private Sub tmrChange_Tick(sender As Object, e As EventArgs)
        Try
            ChangeScreens()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "DICS")
        End Try
    End Sub

    Private Sub ChangeScreens()
        Dim DMS As New ClsDMSFile
        Try
            If DT.Rows.Count > 0 Then
                ' The path is looked up on every change. If it comes back empty, the current image
                ' and INDX stay as they are.
                DMSPath = DMS.FetchDMSPath(ModuleScreenSaver, DMSRoomId)
                If DMSPath <> "" Then
                    PictureBox1.Image = Image.FromFile(DMSPath & IO.Path.DirectorySeparatorChar & DT.Rows(INDX)(0))
                    ' Wraps the index, so with three names INDX runs 0, 1, 2, 0.
                    If DT.Rows.Count - 1 = INDX Then
                        INDX = 0
                    Else
                        INDX = INDX + 1
                    End If
                End If
            Else
                ' No configured names, so the three resource images rotate in fixed order.
                If INDX = 0 Then
                    PictureBox1.Image = My.Resources.ScreenSaver11
                    INDX = 1
                ElseIf INDX = 1 Then
                    PictureBox1.Image = My.Resources.ScreenSaver21
                    INDX = 2
                Else
                    PictureBox1.Image = My.Resources.ScreenSaver31
                    INDX = 0
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "DICS")
        Finally
            DMS = Nothing
        End Try
    End Sub
End Class
