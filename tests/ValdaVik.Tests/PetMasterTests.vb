''' <summary>
''' The pet masters FormMain opens: pet kinds with their breeds, hair colours and characters, and
''' the diet, feed and food lists.
''' </summary>
Public Class PetMasterTests
    Implements IClassFixture(Of SqlServerFixture)

    ''' <summary>
    ''' Taking the fixture as a parameter makes xUnit create the shared SqlServerFixture once for
    ''' this class before the first test; the body keeps nothing of it.
    ''' </summary>
    Public Sub New(server As SqlServerFixture)
    End Sub

    <Fact>
    Public Sub PetKind_ListsTheDogsBreedsAndAddsOne_SaveStopsAtItsHiddenSql()
        Sql("DELETE FROM MST_PET_KIND")
        ' Kind 1 is the dog the screen selects first; kind 2 only gives the kind list a second
        ' entry.
        Sql("INSERT INTO MST_PET_KIND (pet_kind_id, use_flag, pet_kind_name) VALUES (1, 1, N'犬'), (2, 1, N'猫')")
        Sql("DELETE FROM MST_PET_BREED")
        ' Two breeds for kind 1, so the breed grid should list exactly 2 rows.
        Sql("INSERT INTO MST_PET_BREED (SNO, pet_kind_id, name, disp_order) VALUES (1, 1, N'柴犬', 1), (2, 1, N'秋田犬', 2)")
        Sql("DELETE FROM MST_PET_HAIR_COLOR")
        Sql("INSERT INTO MST_PET_HAIR_COLOR (SNO, pet_kind_id, name, disp_order) VALUES (1, 1, N'茶', 1)")
        Sql("DELETE FROM MST_PET_CHARACTER")
        ' Characters and builds are emptied so rows left by other tests do not reach this screen.
        Sql("DELETE FROM MST_PET_BUILD")
        Dim listed As Integer
        ' The start values differ from the asserted ones, so the asserts fail if the FormPetKind
        ' action never runs.
        Dim added As Integer = -1
        Dim afterSave As DialogResult = DialogResult.Abort
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.On(Of ValdaVik.DialogPetBreedAddEdit)(Sub(f)
                                                         Member(Of TextBox)(f, "tbx_name").Text = "豆柴"
                                                         Press(f, "btn_ok")
                                                     End Sub)
            d.On(Of ValdaVik.FormPetKind)(Sub(f)
                                               ' The first kind (the dog) is selected: its breeds and colours are listed.
                                               Dim breed = Member(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "c1fg_breed")
                                               ' Rows.Count includes the fixed header rows, so
                                               ' subtracting Rows.Fixed counts the data rows: with
                                               ' one header row and two breeds, 3 - 1 = 2.
                                               listed = breed.Rows.Count - breed.Rows.Fixed
                                               ' Editing a colour with none selected only asks for a row.
                                               Member(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "c1fg_haircolor").Row = -1
                                               Press(f, "btn_haircolor_edit")
                                               Press(f, "btn_breed_add")
                                               ' FindRow returns -1 when no row matches, so the
                                               ' later check that added is above 0 shows the new
                                               ' breed reached the grid.
                                               added = breed.FindRow("豆柴", breed.Rows.Fixed, breed.Cols("品種").Index, True, True, False)
                                               ' The answer is queued before the press because the
                                               ' confirmation opens modally inside the button's
                                               ' click; Yes lets the save go ahead.
                                               d.Answers.Enqueue(DialogResult.Yes)
                                               Press(f, "btn_ok")
                                               ' DialogResult is read right after the save, while
                                               ' the screen is still open; a successful save would
                                               ' have set it to close the form.
                                               afterSave = f.DialogResult
                                               ' Closing asks for confirmation too; Yes lets
                                               ' btn_cancel close the screen.
                                               d.Answers.Enqueue(DialogResult.Yes)
                                               Press(f, "btn_cancel")
                                           End Sub)
            ' The handler opens FormPetKind, and the actions registered above run while it and its
            ' add dialog are shown.
            d.RunHandler(main, "btn_Pet1_Click")
            ' The failed save is shown as a message box, not thrown, so no error reaches the
            ' driver.
            Assert.Empty(d.Errors)
            Assert.Contains(d.Messages, Function(m) m.Contains("対象の行を選択してください。"))
            Assert.Contains(d.Messages, Function(m) m.Contains("ペットの種類の設定を更新してもよろしいですか？"))
        End Using
        Assert.Equal(2, listed)
        Assert.True(added > 0)
        ' The save's delete statements are hidden text: the database refuses them, the screen rolls
        ' back, shows the error and stays open.
        Assert.Equal(DialogResult.None, afterSave)
        ' The breed table keeps only the two seeded rows: the rollback also discards the added
        ' one.
        Assert.Equal({"柴犬", "秋田犬"}, RowTexts("SELECT name FROM MST_PET_BREED ORDER BY SNO"))
    End Sub

    <Fact>
    Public Sub PetKind_AddsACharacter_KeepsTheLastOne_CancelAsksFirst()
        Sql("DELETE FROM MST_PET_KIND")
        Sql("INSERT INTO MST_PET_KIND (pet_kind_id, use_flag, pet_kind_name) VALUES (1, 1, N'犬'), (2, 1, N'猫')")
        Sql("DELETE FROM MST_PET_CHARACTER")
        ' One character for the dog makes it the last one, which the delete button refuses to
        ' remove.
        Sql("INSERT INTO MST_PET_CHARACTER (SNO, pet_kind_id, name, disp_order) VALUES (1, 1, N'おとなしい', 1)")
        Dim listed As String() = Nothing
        Dim result As DialogResult = DialogResult.None
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.On(Of ValdaVik.DialogPetCharacterAddEdit)(Sub(f)
                                                             Member(Of TextBox)(f, "tbx_name").Text = "人懐こい"
                                                             Press(f, "btn_ok")
                                                         End Sub)
            d.On(Of ValdaVik.FormPetKind)(Sub(f)
                                               ' The dog's only character cannot be deleted: a message, nothing removed.
                                               Dim character = Member(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "c1fg_character")
                                               ' Rows.Fixed is the index of the first data row, so
                                               ' this selects the only character.
                                               character.Row = character.Rows.Fixed
                                               Press(f, "btn_delete_character")
                                               Press(f, "btn_add_character")
                                               ' Cells are read through the column caption, one
                                               ' name for each data row.
                                               listed = Enumerable.Range(character.Rows.Fixed, character.Rows.Count - character.Rows.Fixed).Select(Function(r) CStr(character(r, "性格"))).ToArray()
                                               ' The added character is unsaved, so closing asks first.
                                               d.Answers.Enqueue(DialogResult.Yes)
                                               Press(f, "btn_cancel")
                                               result = f.DialogResult
                                           End Sub)
            d.RunHandler(main, "btn_Pet1_Click")
            Assert.Empty(d.Errors)
            Assert.Contains(d.Messages, Function(m) m.Contains("最後の1件は削除できません。"))
            Assert.Contains(d.Messages, Function(m) m.Contains("変更内容は保存されていません。閉じてもよろしいですか？"))
        End Using
        ' Sorting makes the check independent of where the grid placed the new row.
        Assert.Equal({"おとなしい", "人懐こい"}, listed.OrderBy(Function(n) n, StringComparer.Ordinal).ToArray())
        Assert.Equal(DialogResult.Cancel, result)
        ' Closing without saving leaves only the seeded character in the table.
        Assert.Equal({"おとなしい"}, RowTexts("SELECT name FROM MST_PET_CHARACTER"))
    End Sub

    <Fact>
    Public Sub PetCommon_SavesTheListsAfterADelete_AddStopsAtItsDialogsHiddenColumn()
        Sql("DELETE FROM MST_PET_DIETARY")
        ' Two diets, so deleting one leaves a row whose display order must be renumbered.
        Sql("INSERT INTO MST_PET_DIETARY (cmn_dietary, cmn_disp_order) VALUES (N'缶詰', 1), (N'ドライフード', 2)")
        Sql("DELETE FROM MST_PET_FEEDLOT")
        ' A single feed makes it the last one, which the screen refuses to delete.
        Sql("INSERT INTO MST_PET_FEEDLOT (cmn_feedlot, cmn_disp_order) VALUES (N'療法食', 1)")
        Sql("DELETE FROM MST_PET_LIKEFOOD")
        Dim listed As Integer
        Dim result As DialogResult = DialogResult.None
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.On(Of ValdaVik.DialogPetCommonAddEdit)(Sub(f)
                                                          Member(Of TextBox)(f, "tbx_name").Text = "手作り食"
                                                          Press(f, "btn_ok")
                                                      End Sub)
            d.On(Of ValdaVik.FormPetCommon)(Sub(f)
                                                 Dim dietary = Member(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "c1fg_dietary")
                                                 listed = dietary.Rows.Count - dietary.Rows.Fixed
                                                 ' The add dialog fails inside its OK click, which
                                                 ' the driver records as an error; the diet list
                                                 ' keeps its two rows.
                                                 Press(f, "btn_dietary_add")
                                                 ' The only feed cannot be deleted: a message, nothing removed.
                                                 Member(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "c1fg_feedlot").Row = 1
                                                 Press(f, "btn_feedlot_delete")
                                                 ' The search starts at row 0 and looks in column 1
                                                 ' for the diet to delete.
                                                 dietary.Row = dietary.FindRow("缶詰", 0, 1, True, True, False)
                                                 ' OK answers the delete confirmation; Yes then
                                                 ' answers the save confirmation.
                                                 d.Answers.Enqueue(DialogResult.OK)
                                                 Press(f, "btn_dietary_delete")
                                                 d.Answers.Enqueue(DialogResult.Yes)
                                                 Press(f, "btn_ok")
                                                 result = f.DialogResult
                                             End Sub)
            d.RunHandler(main, "btn_Pet2_Click")
            ' The add dialog names the new row's columns by hidden text (My.Resources.JP).
            Dim ex = ScreenDriver.Cause(d.Errors.Single())
            Assert.IsType(Of ArgumentNullException)(ex)
            Assert.Contains("DialogPetCommonAddEdit.btn_OK_Click", ex.StackTrace)
            Assert.Contains(d.Messages, Function(m) m.Contains("最後の1件の飼料は削除できません。"))
        End Using
        Assert.Equal(2, listed)
        Assert.Equal(DialogResult.OK, result)
        ' After the delete, the remaining diet's display order goes from 2 to 1; the expected text
        ' joins the two columns with "|".
        Assert.Equal({"ドライフード|1"}, RowTexts("SELECT cmn_dietary, cmn_disp_order FROM MST_PET_DIETARY"))
        Assert.Equal({"療法食|1"}, RowTexts("SELECT cmn_feedlot, cmn_disp_order FROM MST_PET_FEEDLOT"))
    End Sub

    <Fact>
    Public Sub PetCommon_DoubleClickOnAnEmptyListDoesNothing()
        ' All three lists start empty, so no grid has a data row to edit.
        Sql("DELETE FROM MST_PET_DIETARY; DELETE FROM MST_PET_FEEDLOT; DELETE FROM MST_PET_LIKEFOOD")
        Dim result As DialogResult = DialogResult.None
        Using main As New ValdaVik.FormMain, d As New ScreenDriver
            d.On(Of ValdaVik.FormPetCommon)(Sub(f)
                                                 ' A double-click on a list opens its edit, even with no row to edit.
                                                 For Each grid In {"c1fg_dietary", "c1fg_feedlot", "c1fg_likefood"}
                                                     ' OnDoubleClick raises the grid's DoubleClick event
                                                     ' the way a user's double-click would.
                                                     CallWith(Member(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, grid), "OnDoubleClick", EventArgs.Empty)
                                                 Next
                                                 Press(f, "btn_cancel")
                                                 result = f.DialogResult
                                             End Sub)
            d.RunHandler(main, "btn_Pet2_Click")
            Assert.Empty(d.Errors)
            ' No message box appears either, so an empty grid gives no warning.
            Assert.Empty(d.Messages)
        End Using
        ' btn_cancel closes at once with Cancel, because nothing was changed.
        Assert.Equal(DialogResult.Cancel, result)
    End Sub
End Class
