Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports Modules

''' <summary>
''' The kiosk as catalogue staff use it: user splash, category browser, item browser, screen saver.
''' </summary>
Public Class KioskTests
    Implements IDisposable

    ''' <summary>
    ''' Every picture written by Picture, so Dispose can delete them after each test.
    ''' </summary>
    Private ReadOnly m_Files As New List(Of String)

    ''' <summary>
    ''' xUnit calls Dispose after each test, so any form a handler opened (splash, browsers, screen
    ''' saver) is closed here and DoEvents lets the closing finish before the files are removed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        Application.DoEvents()
        ' A file's folder is removed only when it is empty, and only that one level; parent
        ' folders such as Categories or the module folder stay.
        For Each strFile As String In m_Files
            File.Delete(strFile)
            If Directory.GetFileSystemEntries(Path.GetDirectoryName(strFile)).Length = 0 Then Directory.Delete(Path.GetDirectoryName(strFile))
        Next
        ' Reset because the splash tests set the group; other tests rely on 0.
        gGroupID = 0
    End Sub

    ''' <summary>A picture of the given size, where ClsDMSFile keeps module/id files.</summary>
    Private Sub Picture(ByVal folder As String, ByVal id As Long, ByVal name As String, ByVal w As Integer, ByVal h As Integer)
        ' The path is catalogue folder / module folder / id / name, e.g. Categories/<new category
        ' id>/lamps.png.
        Dim strPath As String = Path.Combine(clsProjectSettings.appDMSPath, folder, CStr(id), name)
        Directory.CreateDirectory(Path.GetDirectoryName(strPath))
        ' A blank PNG of w by h pixels; each test gives its pictures different sizes, so the width
        ' of the shown image tells which file was loaded.
        Using bmp As New Bitmap(w, h)
            bmp.Save(strPath, Imaging.ImageFormat.Png)
        End Using
        m_Files.Add(strPath)
    End Sub

    ''' <summary>
    ''' Looks for a property first, public or not, then a non-public instance field; an unknown name
    ''' makes GetField return Nothing and the GetValue call throws.
    ''' </summary>
    Private Shared Function Member(ByVal target As Object, ByVal name As String) As Object
        Dim t As Type = target.GetType()
        Dim p As PropertyInfo = t.GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        If p IsNot Nothing Then Return p.GetValue(target)
        Return t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    ''' <summary>Pumps events until the condition holds (at most 5 s); no error box may open.</summary>
    Private Shared Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        ' The stopwatch starts before Answering, so the 5000 ms limit covers the whole wait.
        Dim sw As Stopwatch = Stopwatch.StartNew()
        Assert.Empty(Answering(DialogResult.OK,
            Sub()
                ' Each pass pumps the message queue and sleeps 20 ms, so at most about 250 passes
                ' run before the limit.
                Do Until condition() OrElse sw.ElapsedMilliseconds > 5000
                    Application.DoEvents()
                    Threading.Thread.Sleep(20)
                Loop
            End Sub))
        ' Evaluated once more after the loop, so a timeout returns False and the caller's
        ' Assert.True fails.
        Return condition()
    End Function

    ''' <summary>Shows the form, or runs its handler; no error box may open.</summary>
    Private Shared Sub Act(ByVal frm As Form, Optional ByVal handler As String = Nothing, Optional ByVal e As EventArgs = Nothing)
        ' Any box that opens is answered OK and recorded; Assert.Empty then fails the test.
        Assert.Empty(Answering(DialogResult.OK, Sub() If handler Is Nothing Then frm.Show() Else Invoke(frm, handler, e)))
    End Sub

    Private Shared Function Opened(Of T As Form)() As T
        ' Nothing when no open form has type T, which the Assert.Null checks depend on.
        Return Application.OpenForms.OfType(Of T).FirstOrDefault()
    End Function

    Private Shared Function ImageSize(ByVal box As Object) As Size
        Dim img As Image = CType(box, PictureBox).Image
        ' Size.Empty while no image is set, so WaitFor checks on the width keep waiting instead of
        ' throwing.
        Return If(img Is Nothing, Size.Empty, img.Size)
    End Function

    ' ---- 1. User splash ----

    <Fact>
    Public Sub SplashOpensTheCategoryBrowserAfterItsTimer()
        ' The splash checks the group in the logo theory below; here the LoginStatus flag decides
        ' where it goes.
        gGroupID = 2
        Dim splash As New frmUserSplash With {.LoginStatus = True}
        Act(splash)
        Assert.True(WaitFor(Function() Opened(Of frmBrowseCategory)() IsNot Nothing))
        Assert.True(splash.IsDisposed)
        Assert.Null(Opened(Of frmDisplayScreenSaver)())
    End Sub

    <Theory>
    <InlineData(2, "kiosk-logo.png", True)>
    <InlineData(0, "kiosk-logo.png", False)>
    <InlineData(2, "", False)>
    Public Sub SplashShowsTheLogoRowsPictureOnlyForSignedInUsers(ByVal group As Integer, ByVal logo As String, ByVal fromFile As Boolean)
        ' A 37 by 23 picture is stored under id 4 in the splash module folder; profile row 4's
        ' VATREGNUM names it.
        Picture(cf_SplashPicture, 4, "kiosk-logo.png", 37, 23)
        ' Three cases: group 2 with the name gives the file's 37 by 23 size; group 0, or an empty
        ' name, gives the built-in User_Splash image.
        clsDataStore.Access.FillStatementWithParameters("UPDATE SM_USER_PROFILE SET VATREGNUM = @p0 WHERE NO_ACTIVE_SCHEMA = 4", logo)
        Try
            gGroupID = group
            Using splash As New frmUserSplash
                ' Runs only the Load handler; the form is never shown.
                Act(splash, "frmUserSplash_Load")
                Assert.Equal(If(fromFile, New Size(37, 23), My.Resources.User_Splash.Size), splash.BackgroundImage.Size)
                ' Disposed before the test class's Dispose deletes the picture file.
                splash.BackgroundImage.Dispose()
            End Using
        Finally
            clsDataStore.Access.UpdateStatement("UPDATE SM_USER_PROFILE SET VATREGNUM = '' WHERE NO_ACTIVE_SCHEMA = 4")
        End Try
    End Sub

    <Fact>
    Public Sub SplashSignedOutGoesToTheScreenSaver()
        ' Signed out, the splash must end at the screen saver, never at the category browser.
        Dim splash As New frmUserSplash With {.LoginStatus = False}
        Act(splash)
        Assert.True(WaitFor(Function() Opened(Of frmDisplayScreenSaver)() IsNot Nothing))
        Assert.Null(Opened(Of frmBrowseCategory)())
    End Sub

    ' ---- 2. Category browser ----

    <Fact>
    Public Sub CategoryBrowserShowsActiveCategoriesAndOpensTheItemBrowser()
        ' InsertStatement returns the new Category_ID, which also names the picture folder.
        Dim id As Long = clsDataStore.Access.InsertStatement("INSERT INTO tbl_Category (Category_Desc, Category_img, Category_Active) VALUES ('Kiosk lamps', 'lamps.png', 1)")
        Try
            Picture("Categories", id, "lamps.png", 40, 30)
            Dim frm As New frmBrowseCategory
            Act(frm)
            Dim btn As Button = CType(Member(frm, "flpCategories"), FlowLayoutPanel).Controls.OfType(Of Button).Single(Function(b) b.Text = "Kiosk lamps")
            ' The 40 by 30 picture appears at 180 by 135, the same 4:3 ratio.
            Assert.Equal(New Size(180, 135), btn.Image.Size)
            btn.PerformClick()
            Application.DoEvents()
            ' The product browser receives the category id as a string, e.g. "57" for id 57, and
            ' the category browser is disposed.
            Assert.Equal(CStr(id), Opened(Of frmBrowseProduct)().CategoryID)
            Assert.True(frm.IsDisposed)
        Finally
            clsDataStore.Access.DeleteStatement("DELETE FROM tbl_Category WHERE Category_ID = " & id)
        End Try
    End Sub

    <Fact>
    Public Sub CategoryBrowserLeavesOutInactiveOnesAndFallsBackToThePlaceholder()
        ' One inactive category and one active one whose picture file does not exist.
        Dim idOff As Long = clsDataStore.Access.InsertStatement("INSERT INTO tbl_Category (Category_Desc, Category_img, Category_Active) VALUES ('Kiosk off', '', 0)")
        Dim idNoFile As Long = clsDataStore.Access.InsertStatement("INSERT INTO tbl_Category (Category_Desc, Category_img, Category_Active) VALUES ('Kiosk nofile', 'gone.png', 1)")
        Try
            Dim frm As New frmBrowseCategory
            Act(frm)
            Dim buttons = CType(Member(frm, "flpCategories"), FlowLayoutPanel).Controls.OfType(Of Button).ToList()
            Assert.DoesNotContain(buttons, Function(b) b.Text = "Kiosk off")
            ' A missing file falls back to a 160 by 160 placeholder image instead of leaving the
            ' button without a picture.
            Assert.Equal(New Size(160, 160), buttons.Single(Function(b) b.Text = "Kiosk nofile").Image.Size)
        Finally
            clsDataStore.Access.DeleteStatement("DELETE FROM tbl_Category WHERE Category_ID IN (" & idOff & "," & idNoFile & ")")
        End Try
    End Sub

    ' ---- 3. Item browser ----

    Private Function AddItem(ByVal name As String, ByVal category As Integer, ByVal price As String, ByVal campaignPrice As String, ByVal campaign As Integer, ByVal active As Integer, ByVal main As String, ByVal thumb1 As String, ByVal thumb2 As String) As Long
        ' Builds the SQL by concatenation: main, thumb1 and thumb2 arrive as ready SQL literals
        ' ("'main.png'" or "NULL") and price strings such as "12.5" go in unquoted, so callers
        ' must pass values that form valid SQL.
        Return clsDataStore.Access.InsertStatement("INSERT INTO Urun (Urun_Adi, Urun_KodU, Aciklama, Fiyat, kampanya_fiyat, Kategori_ID, Kampanya, Kayit_Resim1, Kayit_Resim2, Resim3, Urun_Durumu) VALUES ('" & name & "', 'M-" & name & "', 'Spec " & name & "', " & price & ", " & campaignPrice & ", " & category & ", " & campaign & ", " & main & ", " & thumb1 & ", " & thumb2 & ", " & active & ")")
    End Function

    <Fact>
    Public Sub ItemBrowserShowsTheCategorysItemsOneAtATime()
        ' All three items share category 9091; only lamp has a campaign (price 12.5 cut to 10),
        ' and hidden has Urun_Durumu 0.
        Dim lamp As Long = AddItem("Kiosk lamp", 9091, "12.5", "10", 1, 1, "'main.png'", "'thumb.png'", "NULL")
        Dim chair As Long = AddItem("Kiosk chair", 9091, "20", "0", 0, 1, "NULL", "NULL", "NULL")
        ' The inactive item must never be reached: after chair the next arrow is hidden.
        Dim hidden As Long = AddItem("Kiosk hidden", 9091, "5", "0", 0, 0, "NULL", "NULL", "NULL")
        Try
            Picture(DIRECTORY_PRODUCTS, lamp, "main.png", 41, 31)
            Picture(DIRECTORY_PRODUCTS, lamp, "thumb.png", 23, 17)
            Dim frm As New frmBrowseProduct With {.CategoryID = "9091"}
            Act(frm)
            Assert.Equal({"Kiosk lamp", "M-Kiosk lamp", "Spec Kiosk lamp"}, {"lblproductname", "lblModelName", "lblproductspecification"}.Select(Function(n) CType(Member(frm, n), Label).Text))
            ' With a campaign, the price label shows the campaign price and the code label the old
            ' price struck through; without one (chair) the code label is empty.
            Dim price As Label = Member(frm, "lblproductprice"), struck As Label = Member(frm, "lblproductcode")
            Assert.EndsWith("10", price.Text)
            Assert.EndsWith("12.5", struck.Text)
            Assert.True(struck.Font.Strikeout)
            Assert.True(CType(Member(frm, "lblCatalogName"), Label).Visible)
            ' Polled with WaitFor, not read once, so the picture need not be in place when Act
            ' returns.
            Assert.True(WaitFor(Function() ImageSize(Member(frm, "pbmainbigproductimage")).Width = 41))
            Assert.True(WaitFor(Function() ImageSize(Member(frm, "PicImage3")).Width = 23))
            ' A left click on the first thumbnail moves it into the large picture box, so its
            ' width changes from 41 to 23.
            Act(frm, "PicImageList3_MouseClick", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
            Assert.True(WaitFor(Function() ImageSize(Member(frm, "pbmainbigproductimage")).Width = 23))
            Dim nextBox As PictureBox = Member(frm, "PicBoxNext"), previousBox As PictureBox = Member(frm, "PicBoxPrevious")
            ' The first item shows no back arrow.
            Assert.False(previousBox.Visible)

            Act(frm, "btnNext_Click")
            Assert.Equal("Kiosk chair", CType(Member(frm, "lblproductname"), Label).Text)
            Assert.EndsWith("20", price.Text)
            Assert.Equal("", struck.Text)
            ' Chair is the last active item, so the next arrow hides and the back arrow shows.
            Assert.False(nextBox.Visible)
            Assert.True(previousBox.Visible)

            Act(frm, "btnPrevious_Click")
            Assert.Equal("Kiosk lamp", CType(Member(frm, "lblproductname"), Label).Text)
            Assert.False(previousBox.Visible)
            Assert.True(nextBox.Visible)
        Finally
            clsDataStore.Access.DeleteStatement("DELETE FROM Urun WHERE Urun_ID IN (" & lamp & "," & chair & "," & hidden & ")")
        End Try
    End Sub

    <Fact>
    Public Sub ItemWithoutMainPictureShowsItsThumbnailLarge()
        Dim item As Long = AddItem("Kiosk vase", 9092, "3", "0", 0, 1, "NULL", "NULL", "'side.png'")
        Try
            Picture(DIRECTORY_PRODUCTS, item, "side.png", 29, 19)
            Dim frm As New frmBrowseProduct With {.CategoryID = "9092"}
            Act(frm)
            Assert.True(WaitFor(Function() ImageSize(Member(frm, "pbmainbigproductimage")).Width = 29))
            Assert.False(CType(Member(frm, "PicImage2"), PictureBox).Visible)
            Assert.False(CType(Member(frm, "PicBoxNext"), PictureBox).Visible)
        Finally
            clsDataStore.Access.DeleteStatement("DELETE FROM Urun WHERE Urun_ID = " & item)
        End Try
    End Sub

    <Fact>
    Public Sub EmptyCategoryShowsNoItemAndNoArrows()
        ' No item is inserted with category 9093, so the browser has nothing to show.
        Dim frm As New frmBrowseProduct With {.CategoryID = "9093"}
        Act(frm)
        Assert.Equal("", CType(Member(frm, "lblproductname"), Label).Text)
        Assert.False(CType(Member(frm, "PicBoxNext"), PictureBox).Visible)
        Assert.False(CType(Member(frm, "PicBoxPrevious"), PictureBox).Visible)
    End Sub

    <Theory>
    <InlineData("pbTitlecolor_Click", True)>
    <InlineData("pbTextBackColor_Click", False)>
    Public Sub ItemBrowserBackArrowGoesToCategoriesAndBackPictureToTheSplash(ByVal handler As String, ByVal toCategories As Boolean)
        Dim frm As New frmBrowseProduct With {.CategoryID = "9093"}
        Act(frm)
        Act(frm, handler)
        Assert.True(frm.IsDisposed)
        ' The back arrow handler (pbTitlecolor_Click) opens categories with no splash; the other
        ' handler opens the splash signed out.
        Assert.Equal(toCategories, Opened(Of frmBrowseCategory)() IsNot Nothing)
        Dim splash As frmUserSplash = Opened(Of frmUserSplash)()
        Assert.Equal(toCategories, splash Is Nothing)
        If Not toCategories Then Assert.False(splash.LoginStatus)
    End Sub

    ' ---- 4. Screen saver ----

    <Fact>
    Public Sub ScreenSaverCyclesTheSavedPicturesAndAClickGoesBack()
        ' Room1, Room2 and DMSID are kept from the first row; Room1 and Room2 are written back in
        ' Finally.
        Dim saved As DataRow = clsDataStore.Access.FillStatement("SELECT Room1, Room2, DMSID FROM ScreenSaverTime").Rows(0)
        Try
            clsDataStore.Access.FillStatementWithParameters("UPDATE ScreenSaverTime SET Room1 = @p0, Room2 = @p1", "kiosk-s1.png", "kiosk-s2.png")
            ' The pictures go in the screen saver module folder under the row's DMSID, as the form
            ' looks them up.
            Picture(ModuleScreenSaver, CLng(saved("DMSID")), "kiosk-s1.png", 31, 11)
            Picture(ModuleScreenSaver, CLng(saved("DMSID")), "kiosk-s2.png", 32, 12)
            Dim frm As New frmDisplayScreenSaver
            Act(frm)
            Dim timer As Timer = Member(frm, "tmrChange")
            Assert.True(timer.Enabled)
            ' The form's own timer runs every 3000 ms; the test calls its tick handler directly
            ' instead of waiting.
            Assert.Equal(3000, timer.Interval)
            Dim widths As New List(Of Integer)
            For i As Integer = 1 To 3
                widths.Add(ImageSize(Member(frm, "PictureBox1")).Width)
                Act(frm, "tmrChange_Tick")
            Next
            ' Widths 31, 32, 31: the two saved pictures alternate and the cycle wraps to the
            ' first.
            Assert.Equal({31, 32, 31}, widths)
            ' The picture fills the form, so a click lands on it.
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Member(frm, "PictureBox1"), {EventArgs.Empty})
            Application.DoEvents()
            Assert.True(frm.IsDisposed)
            ' Leaving the screen saver by click opens the splash signed in.
            Assert.True(Opened(Of frmUserSplash)().LoginStatus)
        Finally
            ' Restores the room names even when an assertion failed.
            clsDataStore.Access.FillStatementWithParameters("UPDATE ScreenSaverTime SET Room1 = @p0, Room2 = @p1", saved("Room1"), saved("Room2"))
        End Try
    End Sub

    <Fact>
    Public Sub ScreenSaverWithNothingSavedCyclesTheBuiltInPictures()
        Dim frm As New frmDisplayScreenSaver
        Act(frm)
        Dim shown As New List(Of Integer)
        For i As Integer = 1 To 4
            ' INDX is read before each tick; 1, 2, 0, 1 shows it counts up to 2 and wraps to 0,
            ' starting at 1.
            shown.Add(CInt(Member(frm, "INDX")))
            Assert.Equal({My.Resources.ScreenSaver31, My.Resources.ScreenSaver11, My.Resources.ScreenSaver21}(shown.Last).Size, ImageSize(Member(frm, "PictureBox1")))
            Act(frm, "tmrChange_Tick")
        Next
        ' The index picks from ScreenSaver31, ScreenSaver11, ScreenSaver21 in that order, so the
        ' first picture shown is ScreenSaver11.
        Assert.Equal({1, 2, 0, 1}, shown)
    End Sub

    <Theory>
    <InlineData(Keys.Enter, True)>
    <InlineData(Keys.Escape, True)>
    <InlineData(Keys.Space, False)>
    Public Sub ScreenSaverLeavesOnEnterOrEscapeOnly(ByVal key As Keys, ByVal leaves As Boolean)
        Dim frm As New frmDisplayScreenSaver
        Act(frm)
        ' Runs the key handler directly with the given key.
        Act(frm, "frmDisplayScreenSaver_KeyDown", New KeyEventArgs(key))
        Assert.Equal(leaves, frm.IsDisposed)
        Dim splash As frmUserSplash = Opened(Of frmUserSplash)()
        Assert.Equal(leaves, splash IsNot Nothing)
        ' Enter and Escape both reopen the splash signed in with its loading message; Space leaves
        ' the screen saver open and opens no splash.
        If leaves Then Assert.Equal({"True", "Loading Category Set..."}, {CStr(splash.LoginStatus), CType(Member(splash, "lbl_msg"), Label).Text})
    End Sub
End Class
