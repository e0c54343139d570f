Imports System.Drawing
Imports System.Reflection

''' <summary>
''' Reaches a form's private fields and designer controls, makes pictures, finds rows and
''' stored files for the tests.
''' </summary>
Module Master
    ''' <summary>
    ''' Callers receive Object and set members like .Text on it directly, so these files depend on
    ''' late binding, as Option Strict Off allows.
    ''' </summary>
    Public Function Member(ByVal target As Object, ByVal name As String) As Object
        Const flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance
        ' A property is tried first, so a property and a field with the same name resolve to the
        ' property.
        Dim p As PropertyInfo = target.GetType().GetProperty(name, flags)
        ' If neither a property nor a field has this name, GetField returns Nothing and the
        ' GetValue call throws a NullReferenceException.
        Return If(p IsNot Nothing, p.GetValue(target), target.GetType().GetField(name, flags).GetValue(target))
    End Function

    ''' <summary>
    ''' Each call makes a new folder under the temp path, named by a GUID. Two calls with the same
    ''' name therefore give two distinct files with the same file name, which
    ''' SameFileNameTwiceIsRefused needs.
    ''' </summary>
    Public Function Picture(ByVal name As String) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString("N"), name)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
        ' The 4 by 3 size is the mark the tests check. An image that loads with Width 4 shows that
        ' the form used this picture.
        Using bmp As New Bitmap(4, 3)
            bmp.Save(path, Imaging.ImageFormat.Png)
        End Using
        Return path
    End Function

    Public Function Unique(ByVal prefix As String) As String
        ' The "N" format gives 32 hex digits with no hyphens, and 8 of them are kept.
        ' Unique("Tea") gives something like "Tea 1a2b3c4d", so repeated runs do not collide on
        ' names.
        Return prefix & " " & Guid.NewGuid.ToString("N").Substring(0, 8)
    End Function

    Public Function Stored(ByVal folder As String, ByVal id As Long, Optional ByVal file As String = "") As String
        ' With the default empty file, Path.Combine returns the record's own folder under
        ' appDMSPath. Clean and the folder checks use that form.
        Return IO.Path.Combine(clsProjectSettings.appDMSPath, folder, CStr(id), file)
    End Function

    Public Function Names(ByVal grid As DataGridView, ByVal column As Integer) As List(Of String)
        ' Appending "" turns a cell whose Value is Nothing into "" rather than Nothing, so the
        ' list always holds strings.
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(column).Value & "")).ToList()
    End Function

    ''' <summary>
    ''' Makes the grid's row holding the text current and runs the handler that the grid joins.
    ''' </summary>
    Public Sub Pick(ByVal form As Form, ByVal grid As DataGridView, ByVal text As String, ByVal handler As String)
        ' Only the first row whose column 1 holds the text is found. If no row matches, IndexOf
        ' gives -1 and the next line throws.
        Dim row As Integer = Names(grid, 1).IndexOf(text)
        grid.CurrentCell = grid.Rows(row).Cells(1)
        ' The event arguments carry column 1 and the same row index as CurrentCell, so a handler
        ' that reads e.RowIndex and one that reads the current row both see this row.
        Dialogs.Invoke(form, handler, New DataGridViewCellEventArgs(1, row))
    End Sub

    Public Sub Clean(ByVal folder As String, ByVal id As Long)
        ' A missing folder is skipped, so Finally blocks can call this when the test failed before
        ' any file was stored, or when id is still 0.
        If IO.Directory.Exists(Stored(folder, id)) Then IO.Directory.Delete(Stored(folder, id), True)
    End Sub
End Module

Public Class CategoryTests
    Private Function AddCategory(ByVal name As String, ByVal active As Integer, Optional ByVal img As String = "") As Long
        ' The name is pasted into the SQL literal as it stands, so a caller must double any
        ' apostrophe itself, as SearchByNameListsMatchesOnly does. The tests use the return value
        ' as the new row's Category_ID.
        Return clsDataStore.Access.InsertStatement("INSERT INTO tbl_Category (Category_Desc, Category_img, Category_Active) VALUES ('" & name & "', '" & img & "', " & active & ")")
    End Function

    Private Function Count(ByVal where As String) As Long
        ' The where text is appended raw; "1 = 1" counts the whole table.
        Return CLng(clsDataStore.Access.GetSingleValue("SELECT COUNT(*) FROM tbl_Category WHERE " & where))
    End Function

    <Fact>
    Public Sub ListShowsActiveCategoriesOnly()
        ' One row is active (1) and one hidden (0), so the list must filter on Category_Active.
        Dim active As String = Unique("Active"), hidden As String = Unique("Hidden")
        AddCategory(active, 1)
        AddCategory(hidden, 0)
        Dim form As New frmCategory
        Try
            form.Show()
            Application.DoEvents()
            ' Column 1 of DataView holds the category description, and every Names and Pick call
            ' in this class reads it.
            Dim shown As List(Of String) = Names(Member(form, "DataView"), 1)
            Assert.Contains(active, shown)
            Assert.DoesNotContain(hidden, shown)
        Finally
            form.Close()
            clsDataStore.Access.DeleteStatement("delete tbl_Category where Category_Desc IN ('" & active & "', '" & hidden & "')")
        End Try
    End Sub

    <Fact>
    Public Sub AddWithPictureStoresRowAndFile()
        ' id starts at 0 so the cleanup in Finally deletes no row and no folder if the test fails
        ' before the row is looked up.
        Dim name As String = Unique("Tea"), pic As String = Picture("tea.png"), id As Long = 0
        Dim form As New frmCategory
        Try
            form.Show()
            Application.DoEvents()
            Member(form, "txt_desc").Text = name
            ' Mono's file dialog refuses a path while its start folder (~/Desktop) is missing, so the
            ' picture is set as the dialog's handler sets it.
            Member(form, "img_logo").ImageLocation = pic
            ' The picture goes both to img_logo and to fs, as the dialog's handler would place it.
            CType(Member(form, "fs"), ClsDMSFile).ChangeFile(pic)
            ' Exactly one message is expected, and OK answers it.
            Assert.Equal({"Record successfully saved."}, Answering(DialogResult.OK, Sub() Dialogs.Invoke(form, "ToolStripButtonSave_Click")))
            ' Category_img must hold the bare file name rather than the temp path, and a new
            ' category must be saved as active.
            id = CLng(clsDataStore.Access.GetSingleValue("SELECT Category_ID FROM tbl_Category WHERE Category_Desc = '" & name & "' AND Category_img = 'tea.png' AND Category_Active = 1"))
            ' Saving copies the picture into the category's own folder, Categories/<id>/tea.png.
            Assert.True(IO.File.Exists(Stored("Categories", id, "tea.png")))
            Assert.Contains(name, Names(Member(form, "DataView"), 1))
        Finally
            form.Close()
            clsDataStore.Access.DeleteStatement("delete tbl_Category where Category_ID = " & id)
            Clean("Categories", id)
        End Try
    End Sub

    <Fact>
    Public Sub PickedRowShowsPictureAndSavesEdit()
        Dim name As String = Unique("Old"), id As Long = AddCategory(name, 1, "tea.png")
        ' The row and its stored picture are made by hand in the layout the form reads, so only
        ' loading is tested here.
        IO.Directory.CreateDirectory(Stored("Categories", id))
        IO.File.Copy(Picture("tea.png"), Stored("Categories", id, "tea.png"))
        Dim form As New frmCategory
        Try
            form.Show()
            Application.DoEvents()
            Pick(form, Member(form, "DataView"), name, "DataView_CellDoubleClick")
            Assert.Equal(name, Member(form, "txt_desc").Text)
            ' Using disposes the image, which releases the file before Clean deletes the folder.
            Using img As Image = Image.FromFile(Member(form, "img_logo").ImageLocation)
                Assert.Equal(4, img.Width)
            End Using
            Member(form, "txt_desc").Text = name & " new"
            ' The row is made inactive, so after the save it must drop out of the list, which is
            ' checked below.
            Member(form, "txt_active").Checked = False
            Answering(DialogResult.OK, Sub() Dialogs.Invoke(form, "ToolStripButtonSave_Click"))
            ' The picture name is not edited, so the save must keep 'tea.png'.
            Assert.Equal(1L, Count("Category_ID = " & id & " AND Category_Desc = '" & name & " new' AND Category_Active = 0 AND Category_img = 'tea.png'"))
            Assert.DoesNotContain(name & " new", Names(Member(form, "DataView"), 1))
        Finally
            form.Close()
            clsDataStore.Access.DeleteStatement("delete tbl_Category where Category_ID = " & id)
            Clean("Categories", id)
        End Try
    End Sub

    <Fact>
    Public Sub DeleteRemovesCategoryCaptionsAndPicture()
        Dim name As String = Unique("Gone"), id As Long = AddCategory(name, 1, "tea.png")
        ' This caption row points at the category. The delete must remove it as well, which is
        ' checked below.
        clsDataStore.Access.InsertStatement("INSERT INTO tbl_Caption (Category_ID, Caption_Image, Cap_Capture_key, Cap_cont_image) VALUES (" & id & ", 'a.png', 'b.png', 'c.png')")
        IO.Directory.CreateDirectory(Stored("Categories", id))
        IO.File.Copy(Picture("tea.png"), Stored("Categories", id, "tea.png"))
        Dim form As New frmCategory
        Try
            form.Show()
            Application.DoEvents()
            Pick(form, Member(form, "DataView"), name, "DataView_CellDoubleClick")
            ' Yes answers the confirmation. Only the last message is checked, because the success
            ' text comes after the question.
            Dim texts As List(Of String) = Answering(DialogResult.Yes, Sub() Dialogs.Invoke(form, "ToolStripButtonDelete_Click"))
            Assert.Equal("Category successfully deleted", texts.Last())
            Assert.Equal(0L, Count("Category_ID = " & id))
            Assert.Equal(0L, CLng(clsDataStore.Access.GetSingleValue("SELECT COUNT(*) FROM tbl_Caption WHERE Category_ID = " & id)))
            ' Deleting a category also removes its whole picture folder.
            Assert.False(IO.Directory.Exists(Stored("Categories", id)))
            Assert.DoesNotContain(name, Names(Member(form, "DataView"), 1))
        Finally
            form.Close()
            clsDataStore.Access.DeleteStatement("delete tbl_Category where Category_ID = " & id)
            Clean("Categories", id)
        End Try
    End Sub

    <Fact>
    Public Sub SearchByNameListsMatchesOnly()
        ' Every row in this test ends with the tag, so the LIKE in Finally removes only these
        ' rows.
        Dim tag As String = Guid.NewGuid.ToString("N").Substring(0, 8)
        ' The doubled apostrophe is SQL escaping, so the stored name is "Apple's <tag>".
        AddCategory("Apple''s " & tag, 1)
        AddCategory("Pear " & tag, 1)
        Dim form As New frmCategory
        Try
            form.Show()
            Application.DoEvents()
            Dim box As ToolStripTextBox = Member(form, "ToolStripTextBox1")
            box.Focus()
            Application.DoEvents()
            ' The search text starts inside the word and keeps a single apostrophe. It must match
            ' by containment and cope with the quote, and "Pear" must not match.
            box.Text = "pple's " & tag
            Assert.Empty(Answering(DialogResult.OK, Sub() Dialogs.Invoke(form, "ToolStripButton1_Click")))
            ' Exactly one row must remain, and it must show the name with a single apostrophe.
            Assert.Equal({"Apple's " & tag}, Names(Member(form, "DataView"), 1))
        Finally
            form.Close()
            clsDataStore.Access.DeleteStatement("delete tbl_Category where Category_Desc LIKE '%" & tag & "'")
        End Try
    End Sub

    <Theory>
    <InlineData(False, "Field is empty")>
    <InlineData(True, "Given data is already Exists")>
    Public Sub EmptyOrTakenNameIsRefused(ByVal taken As Boolean, ByVal message As String)
        ' The same seeded name serves as the taken name. For the empty case it only adds one row
        ' to the count.
        Dim name As String = Unique("Taken"), id As Long = AddCategory(name, 1)
        Dim before As Long = Count("1 = 1")
        Dim form As New frmCategory
        Try
            form.Show()
            Application.DoEvents()
            Member(form, "txt_desc").Text = If(taken, name, "")
            ' A refused save shows no message box; the reason appears only on the ErrorProvider
            ' for txt_desc.
            Assert.Empty(Answering(DialogResult.OK, Sub() Dialogs.Invoke(form, "ToolStripButtonSave_Click")))
            Assert.Equal(message, CType(Member(form, "ErrorProvider1"), ErrorProvider).GetError(Member(form, "txt_desc")))
            ' The row count over the whole table is unchanged, so nothing was inserted.
            Assert.Equal(before, Count("1 = 1"))
        Finally
            form.Close()
            clsDataStore.Access.DeleteStatement("delete tbl_Category where Category_ID = " & id)
        End Try
    End Sub

    <Fact>
    Public Sub TrialRefusesNewCategoryAtTheLimitButSavesEdits()
        Dim tag As String = Guid.NewGuid.ToString("N").Substring(0, 8)
        ' Only this first filler row is active. The others are inactive, so the list shows just
        ' this row and Pick below finds it, even though every filler row has the same name.
        Dim first As Long = AddCategory("Fill " & tag, 1)
        ' The table is filled up to c_maxNumDataGroup. If it already holds that many rows or more,
        ' the loop adds nothing.
        While Count("1 = 1") < c_maxNumDataGroup
            AddCategory("Fill " & tag, 0)
        End While
        Dim form As New frmCategory
        Try
            form.Show()
            Application.DoEvents()
            Member(form, "txt_desc").Text = "New " & tag
            ' No answers the limit message. Exactly one message is expected, and the new name must
            ' not be stored.
            Dim texts As List(Of String) = Answering(DialogResult.No, Sub() Dialogs.Invoke(form, "ToolStripButtonSave_Click"))
            Assert.StartsWith("Maximum Category reached (50).", texts.Single())
            Assert.Equal(0L, Count("Category_Desc = 'New " & tag & "'"))
            ' At the limit, a save on an existing row must still go through as an edit.
            Pick(form, Member(form, "DataView"), "Fill " & tag, "DataView_CellDoubleClick")
            Member(form, "txt_desc").Text = "Edit " & tag
            Answering(DialogResult.OK, Sub() Dialogs.Invoke(form, "ToolStripButtonSave_Click"))
            Assert.Equal(1L, Count("Category_ID = " & first & " AND Category_Desc = 'Edit " & tag & "'"))
        Finally
            form.Close()
            ' The leading "% " matches "Fill", "New" and "Edit" rows that end in the tag.
            clsDataStore.Access.DeleteStatement("delete tbl_Category where Category_Desc LIKE '% " & tag & "'")
        End Try
    End Sub
End Class

Public Class ProductTests
    ''' <summary>
    ''' These fixed values are the ones ListedRowShowsItsFields reads back: price 12.5 shows as
    ''' "12.50", campaign price 9.9 shows as "9.90", and the two 1 flags show as checked boxes.
    ''' </summary>
    Private Function AddProduct(ByVal name As String) As Long
        ' The item master's picture folder name is a hidden string, so its pictures are neither
        ' stored nor shown: the items here have none.
        Return clsDataStore.Access.InsertStatement("INSERT INTO Urun (Urun_Adi, Urun_KodU, Aciklama, Fiyat, kampanya_fiyat, Kategori_ID, Kampanya, Urun_Durumu) VALUES ('" & name & "', 'K-1', 'Green tea', 12.5, 9.9, 0, 1, 1)")
    End Function

    Private Function Open() As frmProduct
        Dim form As New frmProduct
        ' The category list's query is hidden, so the load reports an SQL error.
        Answering(DialogResult.OK, Sub()
                                       form.Show()
                                       Application.DoEvents()
                                   End Sub)
        Return form
    End Function

    <Fact>
    Public Sub ListedRowShowsItsFields()
        Dim name As String = Unique("Tea"), id As Long = AddProduct(name)
        Dim form As frmProduct = Open()
        Try
            Pick(form, Member(form, "dgvProducts"), name, "dgvProducts_CellClick")
            ' Prices come back formatted with two decimals.
            Assert.Equal({name, "K-1", "Green tea", "12.50", "9.90"}, {"txtProductName", "txtProductCode", "txtDescription", "txtPrice", "txtCampaignPrice"}.Select(Function(c) CStr(Member(form, c).Text)))
            Assert.True(Member(form, "chkCampaign").Checked)
            Assert.True(Member(form, "chkStatus").Checked)
        Finally
            form.Close()
            clsDataStore.Access.DeleteStatement("delete from Urun where Urun_ID = " & id)
        End Try
    End Sub

    ' A decimal comma of the user's culture and an apostrophe in a picture's name are saved as
    ' entered, for a new item and for an edited one.
    <Theory, InlineData("AddRecord"), InlineData("EditRecord")>
    Public Sub PriceAndPictureNameAreSavedUnderACommaCulture(ByVal save As String)
        ' For AddRecord, id stays 0 and no row is picked, so the form saves a new item.
        Dim name As String = Unique("Tea"), id As Long = If(save = "EditRecord", AddProduct(name), 0)
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' Under de-DE the comma is the decimal separator. The old culture is put back in Finally
        ' so later tests keep their own.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Dim form As frmProduct = Open()
        Try
            If id <> 0 Then Pick(form, Member(form, "dgvProducts"), name, "dgvProducts_CellClick")
            Member(form, "txtProductName").Text = name
            ' "12,75" under de-DE must be read as 12.75, which the query below checks.
            Member(form, "txtPrice").Text = "12,75"
            Member(form, "picImage1").ImageLocation = Picture("it's.png")
            ' The private AddRecord or EditRecord method is called by reflection with no
            ' arguments. One message with empty text is expected.
            Assert.Equal({""}, Answering(DialogResult.OK, Sub() GetType(frmProduct).GetMethod(save, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, Nothing)))
            ' The doubled apostrophe is SQL escaping; the stored picture name is "it's.png", a
            ' bare file name.
            Assert.Equal(1L, CLng(clsDataStore.Access.GetSingleValue("SELECT COUNT(*) FROM Urun WHERE Urun_Adi = '" & name & "' AND Fiyat = 12.75 AND Kayit_Resim1 = 'it''s.png'")))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
            form.Close()
            ' The delete goes by name, because the AddRecord case has no id to match.
            clsDataStore.Access.DeleteStatement("delete from Urun where Urun_Adi = '" & name & "'")
        End Try
    End Sub

    <Fact>
    Public Sub ArrowKeyToAnotherRowClearsWhatWasChosenForThePreviousItem()
        Dim first As String = Unique("Tea"), second As String = Unique("Tea")
        Dim ids As Long() = {AddProduct(first), AddProduct(second)}
        Dim form As frmProduct = Open()
        Try
            Dim grid As DataGridView = Member(form, "dgvProducts")
            Pick(form, grid, first, "dgvProducts_CellClick")
            Member(form, "picImage1").ImageLocation = Picture("tea.png")
            ' The current cell is moved by hand without a click, as an arrow key would move it.
            ' The KeyUp handler must then load the new row itself.
            grid.CurrentCell = grid.Rows(Names(grid, 1).IndexOf(second)).Cells(1)
            Assert.Empty(Answering(DialogResult.OK, Sub() Dialogs.Invoke(form, "dgvProducts_KeyUp", New KeyEventArgs(Keys.Down))))
            Assert.Equal(second, Member(form, "txtProductName").Text)
            ' The picture chosen for the first item must not carry over to the second.
            Assert.Equal("", Member(form, "picImage1").ImageLocation)
        Finally
            form.Close()
            clsDataStore.Access.DeleteStatement("delete from Urun where Urun_ID IN (" & ids(0) & "," & ids(1) & ")")
        End Try
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheRow()
        Dim name As String = Unique("Gone"), id As Long = AddProduct(name)
        Dim form As frmProduct = Open()
        Try
            Pick(form, Member(form, "dgvProducts"), name, "dgvProducts_CellClick")
            ' OK answers whatever the delete asks.
            Answering(DialogResult.OK, Sub() Dialogs.Invoke(form, "tsbDelete_Click"))
            Assert.Equal(0L, CLng(clsDataStore.Access.GetSingleValue("SELECT COUNT(*) FROM Urun WHERE Urun_ID = " & id)))
            Assert.DoesNotContain(name, Names(Member(form, "dgvProducts"), 1))
        Finally
            form.Close()
            clsDataStore.Access.DeleteStatement("delete from Urun where Urun_ID = " & id)
        End Try
    End Sub

    <Fact>
    Public Sub DeleteWithNoRowPickedDeletesNothing()
        Dim name As String = Unique("Kept"), id As Long = AddProduct(name)
        Dim form As frmProduct = Open()
        Try
            ' The warning's text is hidden: the box opens empty.
            Assert.Equal({""}, Answering(DialogResult.OK, Sub() Dialogs.Invoke(form, "tsbDelete_Click")))
            Assert.Equal(1L, CLng(clsDataStore.Access.GetSingleValue("SELECT COUNT(*) FROM Urun WHERE Urun_ID = " & id)))
        Finally
            form.Close()
            clsDataStore.Access.DeleteStatement("delete from Urun where Urun_ID = " & id)
        End Try
    End Sub
End Class

Public Class ScreenSaverTests
    Private Function Open() As frmScreenSaver
        Dim form As New frmScreenSaver
        ' Unlike frmProduct, no message is expected on load, so the form is shown without
        ' Answering.
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Picks the file for a slot as the Browse button's dialog handler does.
    ''' </summary>
    Private Sub Browse(ByVal form As frmScreenSaver, ByVal slot As Integer, ByVal file As String)
        ' Slots are numbered 1 to 5 by callers, and m_Chosen is indexed from 0.
        Member(form, "m_Chosen")(slot - 1) = file
    End Sub

    Private Sub Save(ByVal form As frmScreenSaver)
        Assert.Equal({"Record successfully saved."}, Answering(DialogResult.OK, Sub() Dialogs.Invoke(form, "ToolStripButtonSave_Click")))
        ' Closing after each save lets a test reopen the form and see what was stored.
        form.Close()
    End Sub

    Private Function Rooms() As String
        ' Only the first row of ScreenSaverTime is read.
        Dim row As DataRow = clsDataStore.Access.FillStatement("SELECT Room1, Room2, Room3, Room4, Room5, DMSID FROM ScreenSaverTime").Rows(0)
        ' NULL columns join as empty text. With slots 1 and 3 filled and DMSID 1, this gives
        ' "first.png||third.png|||1".
        Return String.Join("|", row.ItemArray)
    End Function

    Private Sub Reset()
        ' Every room is cleared, DMSID is set to 1 and its folder is removed, so each test starts
        ' empty.
        clsDataStore.Access.UpdateStatement("UPDATE ScreenSaverTime SET Room1 = NULL, Room2 = NULL, Room3 = NULL, Room4 = NULL, Room5 = NULL, DMSID = 1")
        Clean("ScreenSaver", 1)
    End Sub

    <Fact>
    Public Sub ChosenPicturesAreShownByTheScreenSaver()
        Dim form As frmScreenSaver = Open()
        Dim saver As New frmDisplayScreenSaver
        Try
            Browse(form, 1, Picture("first.png"))
            Browse(form, 3, Picture("third.png"))
            Save(form)
            Assert.Equal("first.png||third.png|||1", Rooms())
            ' The save copies the picture files under ScreenSaver/1, the DMSID set by Reset.
            Assert.True(IO.File.Exists(Stored("ScreenSaver", 1, "third.png")))
            saver.Show()
            Application.DoEvents()
            ' A width of 4 shows that the display form loaded one of the pictures made by Picture.
            Assert.Equal(4, CType(Member(saver, "PictureBox1"), PictureBox).Image.Width)
        Finally
            saver.Close()
            form.Close()
            Reset()
        End Try
    End Sub

    <Fact>
    Public Sub ReplacedAndClearedPicturesLeaveTheFolder()
        Dim form As frmScreenSaver = Open()
        Try
            Browse(form, 1, Picture("a.png"))
            Browse(form, 2, Picture("b.png"))
            Save(form)
            ' The form is reopened so the second edit starts from what was saved.
            form = Open()
            Browse(form, 1, Picture("b.png"))
            ' Clicking btnClear2 empties slot 2, which held the first b.png.
            CType(Member(form, "btnClear2"), Button).PerformClick()
            Save(form)
            Assert.Equal("b.png|||||1", Rooms())
            ' The replaced a.png and the cleared slot's file are gone. Only the new b.png is left
            ' in the folder.
            Assert.Equal({"b.png"}, IO.Directory.GetFiles(Stored("ScreenSaver", 1)).Select(Function(f) IO.Path.GetFileName(f)))
        Finally
            form.Close()
            Reset()
        End Try
    End Sub

    <Fact>
    Public Sub SameFileNameTwiceIsRefused()
        Dim form As frmScreenSaver = Open()
        Try
            Browse(form, 1, Picture("same.png"))
            ' The two paths differ but have the same file name.
            Browse(form, 5, Picture("same.png"))
            Dim texts As List(Of String) = Answering(DialogResult.OK, Sub() Dialogs.Invoke(form, "ToolStripButtonSave_Click"))
            Assert.StartsWith("Picture 1 and picture 5 have the same file name", texts.Single())
            ' The refused save stores nothing and makes no folder.
            Assert.Equal("|||||1", Rooms())
            Assert.False(IO.Directory.Exists(Stored("ScreenSaver", 1)))
        Finally
            form.Close()
            Reset()
        End Try
    End Sub
End Class
