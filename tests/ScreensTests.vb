Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
Imports Microsoft.Office.Interop

''' <summary>
''' The screens that nothing in the program opens (jobs 10 to 20), each opened here directly, with what
''' its opener would fill in, on the stand-ins.
''' </summary>
Public Class ScreensTests

    <Fact>
    Public Sub Form1_is_refused_activation_and_its_track_bar_sizes_the_text()
        Service.Data()
        Dim f As Form1 = Nothing
        Dim shown As New List(Of String), sizes As New List(Of Single)
        Call New Script().
            Do(Sub()
                   ' Button1 raises two boxes, answered by the next two steps; Button2 raises the
                   ' third.
                   f = New Form1
                   f.Show()
                   f.Button1.PerformClick()
               End Sub).
            Answer(DialogResult.OK, AddressOf shown.Add).
            Answer(DialogResult.OK, AddressOf shown.Add).
            Do(Sub() f.Button2.PerformClick()).
            Answer(DialogResult.OK, AddressOf shown.Add).
            Do(Sub()
                   ' Each key goes through Raise because OnKeyDown is protected; the expected
                   ' sizes show Up adds one point and Down takes one away.
                   For Each k In {Keys.Up, Keys.Up, Keys.Down}
                       Raise(f.TextBox1, "OnKeyDown", New KeyEventArgs(k))
                       sizes.Add(f.TextBox1.Font.Size)
                   Next
                   ' After each scroll a key is raised, so the size recorded is the one the key
                   ' handler sets from the new bar position: at the maximum Up cannot go further,
                   ' and at 0 Down cannot go lower.
                   For Each v In {f.TrackBar1.Maximum, 0}
                       f.TrackBar1.Value = v
                       Raise(f.TrackBar1, "OnScroll", EventArgs.Empty)
                       Raise(f.TextBox1, "OnKeyDown", New KeyEventArgs(If(v = 0, Keys.Down, Keys.Up)))
                       sizes.Add(f.TextBox1.Font.Size)
                   Next
               End Sub).
            Run()
        ' The activation server's stand-in answers 0: shown as it comes, then refused.
        Assert.Equal({"0", "not active", "not active"}, shown)
        ' 9 points and one per step of the bar; Up stops at its top, Down at 0.
        Assert.Equal({10.0F, 11.0F, 10.0F, 19.0F, 9.0F}, sizes)
    End Sub

    <Fact>
    Public Sub Form2_and_Form22_post_the_grid_rows_and_Form22_makes_the_database()
        ' Each name maps to that table's list of records, and the counts taken before the forms
        ' post are used to pick out only the added rows.
        Dim data = Service.Data()
        ' These tables give the grid the practical layout posted by Button2 and the theory layout
        ' posted by Button3.
        Dim practical As New System.Data.DataTable, theory As New System.Data.DataTable
        For Each c In {"code", "skill", "question"}
            practical.Columns.Add(c)
        Next
        practical.Rows.Add("901", "x", "جدولی بسازید")
        ' The ampersand must reach the stored question unchanged, as the assertion on Question
        ' checks.
        practical.Rows.Add("902", "x", "A & B = C")
        For Each c In {"question", "op1", "op2", "op3", "op4", "answer"}
            theory.Columns.Add(c)
        Next
        theory.Rows.Add("پایتخت ایران؟", "تهران", "شیراز", "تبریز", "مشهد", "1")
        Dim counts As New List(Of String), failure As String = Nothing, released As Exception = Nothing
        ' These counts are taken before any post, so Skip below returns exactly the rows the two
        ' forms added.
        Dim p0 = data("practical").Count(), t0 = data("theory").Count()
        Dim f2 As Form2 = Nothing, f22 As Form22 = Nothing
        Call New Script().
            Do(Sub()
                   f2 = New Form2
                   f2.Show()
                   ' The data source is set after Show, as an opener would fill the grid of a form
                   ' that is already visible.
                   f2.DataGridView1.DataSource = practical
                   f2.Button2.PerformClick()
               End Sub).
            Answer(DialogResult.OK, AddressOf counts.Add).
            Do(Sub()
                   f2.DataGridView1.DataSource = theory
                   f2.Button3.PerformClick()
               End Sub).
            Answer(DialogResult.OK, AddressOf counts.Add).
            Do(Sub()
                   f22 = New Form22
                   f22.Show()
                   f22.DataGridView1.DataSource = practical
                   f22.Button2.PerformClick()
               End Sub).
            Answer(DialogResult.OK, AddressOf counts.Add).
            Do(Sub()
                   f22.DataGridView1.DataSource = theory
                   f22.Button3.PerformClick()
               End Sub).
            Answer(DialogResult.OK, AddressOf counts.Add).
            Do(Sub()
                   ' A table is added first, so the later count of zero shows Button4 replaced the
                   ' database instead of keeping its contents.
                   Dim old = New Access.Dao.DBEngine().OpenDatabase(database_path)
                   old.TableDefs.Append(old.CreateTableDef("Old"))
                   ' Button4's exception is caught here so the step can go on to Button5; its type
                   ' is asserted below.
                   Try
                       f22.Button4.PerformClick()
                   Catch ex As Exception
                       released = ex
                   End Try
                   ' Button5's box is answered next, and then the chain waits until the form has
                   ' closed itself.
                   f22.Button5.PerformClick()
               End Sub).
            Answer(DialogResult.OK, Sub(text) failure = text).
            Wait(Function() f22.IsDisposed, Sub()
                                            End Sub).
            Run()
        ' The message shows the last row's index, as written.
        Assert.Equal({"1", "0", "1", "0"}, counts)
        ' Four rows are expected, two per form, in the order they were posted.
        Dim added = data("practical").Skip(p0).ToList()
        Assert.Equal({"901", "902", "901", "902"}, added.Select(Function(q) CStr(q("Question_code"))))
        Assert.Equal({"جدولی بسازید", "A & B = C", "جدولی بسازید", "A & B = C"}, added.Select(Function(q) CStr(q("Question"))))
        ' The grid's skill column holds "x", so the stored id_skill of 6 does not come from that
        ' cell.
        Assert.True(added.All(Function(q) CInt(q("id_skill")) = 6))
        Dim asked = data("theory").Skip(t0).ToList()
        Assert.Equal(2, asked.Count)
        ' The single theory row is posted once by each form, and the answer cell "1" is stored as
        ' correct_ans 1.
        Assert.True(asked.All(Function(q) CStr(q("Question")) = "پایتخت ایران؟" AndAlso CStr(q("op1")) = "تهران" AndAlso CStr(q("op4")) = "مشهد" AndAlso CInt(q("correct_ans")) = 1 AndAlso CInt(q("id_skill")) = 1))
        ' Button4: a new, empty database, then Mono's ReleaseComObject refuses the stand-in.
        Assert.Equal(0, New Access.Dao.DBEngine().OpenDatabase(database_path).TableDefs.Count)
        Assert.IsType(Of ArgumentException)(released)
        ' Button5: create_table's Catch shows why it stopped and closes the form.
        Assert.False(String.IsNullOrEmpty(failure))
    End Sub

    <Fact>
    Public Sub Frmexam_lists_the_questions_of_its_standard_from_the_port_3002_service()
        ' The comma checks that a question is not split into several cells when the form fills its
        ' grid.
        Dim icdl = Service.Data()("icdl")
        ' A comma in the first question's text.
        icdl(0)("question") = "رایانه را روشن, و خاموش کنید."
        Dim rows As New Dictionary(Of String, List(Of String))
        Call New Script().
            Do(Sub()
                   ' Standard 1 has questions and 9 has none, so the second form's grid must come
                   ' out empty.
                   For Each standard In {"1", "9"}
                       Dim f As New Frmexam
                       ' Both fields are set before Show, and the grid is read right after Show,
                       ' so the list has to be filled while the form is shown.
                       f.Txtstandard_id.Text = standard
                       f.Txtid_test.Text = "1"
                       f.Show()
                       ' Each row becomes its cells' values joined with "|", in the same shape as
                       ' the expected strings.
                       rows(standard) = f.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)))).ToList()
                       f.Close()
                   Next
               End Sub).
            Run()
        ' The second cell is expected to be 1, which matches both the standard and the test id set
        ' above.
        Assert.Equal(icdl.Where(Function(q) CInt(q("standardID")) = 1).Select(Function(q) q("id").ToString() & "|1|" & CStr(q("code")) & "|" & CStr(q("question"))), rows("1"))
        Assert.Empty(rows("9"))
    End Sub

    <Fact>
    Public Sub FrmRegister_asks_for_each_empty_part_moves_the_focus_and_is_refused()
        Dim f As frmRegister = Nothing
        Dim shown As New List(Of String), colours As New List(Of String)
        ' The original values are kept so that Finally can restore them whether the test passes or
        ' not.
        Dim keep = {"BROWSER", "XDG_DATA_HOME", "XDG_DATA_DIRS", "XDG_CONFIG_HOME"}.ToDictionary(Function(k) k, Function(k) Environment.GetEnvironmentVariable(k))
        ' Records each serial box's back colour name, with "*" in front of the one that has focus.
        Dim colour = Sub() colours.Add(String.Join(" ", {f.txtSK1, f.txtSK2, f.txtSK3, f.txtSK4}.Select(Function(t) If(t.Focused, "*", "") & t.BackColor.Name)))
        ' The text is set and then KeyUp is raised, because the colours and the focus change in
        ' the key-up handler, not when the text changes.
        Dim typed = Sub(t As TextBox, text As String)
                        t.Text = text
                        Raise(t, "OnKeyUp", New KeyEventArgs(Keys.A))
                    End Sub
        Try
            ' xdg-open is left nothing to open an address with.
            Dim none = Path.Combine(Path.GetTempPath(), "azmoongir-none")
            For Each k In keep.Keys
                ' BROWSER is given a command name and the XDG variables a directory this code
                ' never creates, so the link has nothing to open its address with.
                Environment.SetEnvironmentVariable(k, If(k = "BROWSER", "azmoongir-no-browser", none))
            Next
            Call New Script().
                Do(Sub()
                       f = New frmRegister
                       f.Show()
                       ' Before any choice the reference is ICDL1's, and choosing ICDL2 replaces
                       ' it.
                       Assert.Equal(ICDL1.Reference, f.TxtCustRef.Text)
                       ' The opener lists the tests and picks one.
                       f.Cmbtest.Items.AddRange({"ICDL1", "ICDL2"})
                       f.Cmbtest.SelectedItem = "ICDL2"
                       Assert.Equal(ICDL2.Reference, f.TxtCustRef.Text)
                       ' Every serial box is still empty, so the first message asks for the
                       ' serial.
                       f.btnRegister.PerformClick()
                   End Sub).
                Answer(DialogResult.OK, AddressOf shown.Add).
                Do(Sub()
                       colour()
                       ' Five characters fill a part: it turns White and the focus moves on to the
                       ' next part, which turns Yellow.
                       typed(f.txtSK1, "ABCDE")
                       colour()
                       ' An empty key-up in the second part sends the focus back to the first,
                       ' which is Yellow again, while the second stays White.
                       typed(f.txtSK2, "")
                       colour()
                       typed(f.txtSK2, "FGHIJ")
                       typed(f.txtSK3, "KLMNO")
                       ' The fourth part is still empty, so the serial is asked for again and, as
                       ' the next colours show, the focus lands on that part.
                       f.btnRegister.PerformClick()
                   End Sub).
                Answer(DialogResult.OK, AddressOf shown.Add).
                Do(Sub()
                       colour()
                       ' Filling the last part moves the focus to the register button.
                       typed(f.txtSK4, "PQRST")
                       Assert.True(f.btnRegister.Focused)
                       ' With all four parts filled, the serial is refused for ICDL2, which is the
                       ' third message.
                       f.btnRegister.PerformClick()
                   End Sub).
                Answer(DialogResult.OK, AddressOf shown.Add).
                Do(Sub()
                       ' Clearing the combo's text gives the message asking to choose a test.
                       f.Cmbtest.Text = ""
                       f.btnRegister.PerformClick()
                   End Sub).
                Answer(DialogResult.OK, AddressOf shown.Add).
                Do(Sub()
                       ' The link closes the form, then opens its address: Mono's Process.Start raises Win32Exception for an address.
                       Try
                           ' Raise calls through reflection, so an exception from the handler
                           ' comes back wrapped in TargetInvocationException, and only the
                           ' Win32Exception case is let through.
                           Raise(f.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(f.LinkLabel1.Links(0)))
                       Catch ex As TargetInvocationException When TypeOf ex.InnerException Is ComponentModel.Win32Exception
                       End Try
                       ' The form is already hidden when the exception comes, which shows it
                       ' closed itself before opening the address.
                       Assert.False(f.Visible)
                   End Sub).
                Run()
        Finally
            ' A variable that had no value is restored with Nothing, which removes it again.
            For Each k In keep
                Environment.SetEnvironmentVariable(k.Key, k.Value)
            Next
        End Try
        Assert.Equal({"لطفاً سریال را وارد نمایید", "لطفاً سریال را وارد نمایید", "کاربر گرامی سریال وارد شده برای آزمون ICDL2 نامعتبر می باشد", "لطفاً آزمون مورد نظر را انتخاب نمایید"}, shown)
        Assert.Equal({"*Yellow Window Window Window", "White *Yellow Window Window", "*Yellow White Window Window", "White White White *Yellow"}, colours)
    End Sub

    <Fact>
    Public Sub Frmpassword_refuses_an_empty_and_a_wrong_password_and_copies_the_code_on_the_right_one()
        Dim f As Frmpassword = Nothing
        Dim shown As New List(Of String), copied As String = Nothing
        Call New Script().
            Do(Sub()
                   f = New Frmpassword
                   ' The opener fills the hidden activation code.
                   f.Txtactive_code.Text = "ACT-2024-77"
                   f.Show()
                   ' The password box is empty, giving the first message.
                   f.Btnok.PerformClick()
               End Sub).
            Answer(DialogResult.OK, AddressOf shown.Add).
            Do(Sub()
                   f.Txtpass.Text = "1234"
                   ' A wrong password gives the second message.
                   f.Btnok.PerformClick()
               End Sub).
            Answer(DialogResult.OK, AddressOf shown.Add).
            Do(Sub()
                   ' After the refusal the focus is back in the password box.
                   Assert.True(f.Txtpass.Focused)
                   f.Txtpass.Text = "CHANGE_ME_PASSWORD"
                   ' The right password closes the form, and the clipboard is read in the same
                   ' step to catch the code it copied.
                   f.Btnok.PerformClick()
                   copied = Clipboard.GetText()
               End Sub).
            Run()
        Assert.Equal({"لطفاً کلمه عبور را وارد نمایید", "کلمه عبور صحیح نمی باشد دوباره وارد نمایید"}, shown)
        Assert.True(f.IsDisposed)
        Assert.Equal("ACT-2024-77", copied)
    End Sub

    <Fact>
    Public Sub Frmcheck_soft_shows_the_applications_whose_ProgID_is_registered()
        Dim boxes As New List(Of String), shown As New List(Of String)
        Dim f As Frmcheck_soft = Nothing
        ' Joins the Text of the checked boxes, so "WORD EXCEL" means only those two were found.
        Dim checks = Sub() boxes.Add(String.Join(" ", {f.Chk_word, f.Chkexcel, f.Chkpower, f.Chkaccess, f.Chkoutlook}.Where(Function(c) c.Checked).Select(Function(c) c.Text)))
        ' Only these two ProgID keys are created under HKEY_CLASSES_ROOT, so the other
        ' applications should stay unchecked.
        Dim made = {"Word.Application", "Excel.Application"}
        Try
            For Each k In made
                ' An empty key is enough here; it is closed at once.
                Microsoft.Win32.Registry.ClassesRoot.CreateSubKey(k).Close()
            Next
            Call New Script().
                Do(Sub()
                       f = New Frmcheck_soft
                       f.Show()
                       checks()
                       ' Both buttons are hidden in the designer: their Click is raised directly.
                       Raise(f.Button2, "OnClick", EventArgs.Empty)
                   End Sub).
                Answer(DialogResult.OK, AddressOf shown.Add).
                Do(Sub()
                       For Each k In made
                           ' The keys are removed before Button1 runs again, so the second check
                           ' finds none.
                           Microsoft.Win32.Registry.ClassesRoot.DeleteSubKeyTree(k)
                       Next
                       Raise(f.Button1, "OnClick", EventArgs.Empty)
                       checks()
                       Raise(f.Button2, "OnClick", EventArgs.Empty)
                   End Sub).
                Answer(DialogResult.OK, AddressOf shown.Add).
                Run()
        Finally
            For Each k In made
                ' Passing False stops an error when the second step has already removed a key.
                Microsoft.Win32.Registry.ClassesRoot.DeleteSubKeyTree(k, False)
            Next
        End Try
        Assert.Equal({"WORD EXCEL", ""}, boxes)
        Assert.Equal({"Word application is found", "Word application is not found"}, shown)
    End Sub

    <Fact>
    Public Sub Test_harness_ends_Access_and_its_checks_pass_and_fail_by_the_work_in_each_application()
        Dim shown As New List(Of String)
        Dim checks As New List(Of String), faults As Integer
        Dim t As test = Nothing
        ' The Wait step below goes on only once this process has exited, which shows the form ends
        ' the running Access.
        Dim msaccess = Fake("msaccess.exe")
        ' Drafts folder items are used both to set up mail for the checks and to see which drafts
        ' a check deletes.
        Dim drafts = New Outlook.Application().GetNamespace("MAPI").GetDefaultFolder(Outlook.OlDefaultFolders.olFolderDrafts).Items
        ' Clears the drafts and leaves exactly one draft with the given subject.
        Dim draft = Sub(subject As String)
                        For Each d As Outlook.MailItem In drafts
                            d.Delete()
                        Next
                        Dim m As Outlook.MailItem = drafts.Add()
                        m.To = "admin@test.example"
                        m.Subject = subject
                    End Sub
        ' The script is built in parts so that steps whose number of Answers is only known at run
        ' time can be added in loops.
        Dim script As New Script()
        script.
            Do(Sub()
                   Call New Access.Application().NewCurrentDatabase(database_path)
                   t = New test
                   t.Show()
               End Sub).
            Wait(Function() msaccess.HasExited, Sub()
                                                  ' Access: Form1's close button off passes, on fails.
                                                  t.Button13.PerformClick()
                                                  Assert.NotNull(Field(t, "db"))
                                                  Dim acc As Access.Application = Field(t, "acc")
                                                  ' The new form is saved as Form1 with its close
                                                  ' button off, so Button8 answers ok; turning it on
                                                  ' below gives no.
                                                  acc.CreateForm().CloseButton = False
                                                  acc.DoCmd.Close(Access.AcObjectType.acForm, "Form1", Access.AcCloseSave.acSaveYes)
                                                  t.Button8.PerformClick()
                                              End Sub).
            Answer(DialogResult.OK, AddressOf shown.Add).
            Do(Sub()
                   CType(Field(t, "acc"), Access.Application).Forms("Form1").CloseButton = True
                   t.Button8.PerformClick()
               End Sub).
            Answer(DialogResult.OK, AddressOf shown.Add).
            Do(Sub()
                   ' Access, with another form listed before Form1: the frmstudent checks (Buttons 1 to 4)
                   ' count it wrong; Form1's checks pass it over and read its controls' Access properties.
                   Call New Access.Application().NewCurrentDatabase(database_path)
                   t.Button13.PerformClick()
                   Dim acc As Access.Application = Field(t, "acc")
                   acc.CreateForm()
                   ' The first form is saved as Switchboard, so it is listed before the form the
                   ' later calls address as Form1.
                   acc.DoCmd.Save(Access.AcObjectType.acForm, "Switchboard")
                   acc.DoCmd.Close(Access.AcObjectType.acForm, "Switchboard", Access.AcCloseSave.acSaveYes)
                   acc.CreateForm().CloseButton = False
                   ' Button12 later shows this back colour as 2366701.
                   acc.CreateControl("Form1", Access.AcControlType.acTextBox).BackColor = 2366701
                   acc.CreateControl("Form1", Access.AcControlType.acLabel)
                   ' The first button's click macro is RichTextBox2's text; the second, CmdLast,
                   ' gets a macro built around TxtGoToRecord's text with three arguments.
                   acc.CreateControl("Form1", CType(104, Access.AcControlType)).Properties("OnClickEmMacro").Value = t.RichTextBox2.Text
                   Dim last = acc.CreateControl("Form1", CType(104, Access.AcControlType))
                   last.Name = "CmdLast"
                   last.Properties("OnClickEmMacro").Value = String.Join(vbLf, {"Version =196611", "ColumnsShown =0", "Begin", t.TxtGoToRecord.Text,
                                                                                 "    Argument =""-1""", "    Argument =""""", "    Argument =""3""", "End"})
                   acc.DoCmd.Close(Access.AcObjectType.acForm, "Form1", Access.AcCloseSave.acSaveYes)
                   ' Each of the four frmstudent checks counts one fault, so the count is taken
                   ' before them and compared after.
                   Dim wrong = falsequ_a
                   For Each b In {t.Button1, t.Button2, t.Button3, t.Button4}
                       b.PerformClick()
                   Next
                   Assert.Equal(wrong + 4, falsequ_a)
                   ' Form1's close button is still off, so this Button8 answers ok.
                   t.Button8.PerformClick()
               End Sub).
            Answer(DialogResult.OK, Sub(s) Assert.Equal("ok", s)).
            Do(Sub() t.Button7.PerformClick()).
            Answer(DialogResult.OK, Sub(s) Assert.Equal("True", s)).
            Do(Sub() t.Button17.PerformClick()).
            Answer(DialogResult.OK, Sub(s) Assert.Equal("3", s)).
            Answer(DialogResult.OK, Sub(s) Assert.Equal("ok", s)).
            Do(Sub() t.Button12.PerformClick()).
            Answer(DialogResult.OK, Sub(s) Assert.Equal("2366701", s)).
            Answer(DialogResult.OK, Sub(s) Assert.Equal("ok", s)).
            Do(Sub() t.Button14.PerformClick()).
            Answer(DialogResult.OK, Sub(s) Assert.Equal("Name = Text0", s))
        ' Button14 shows one box for each of Text0's properties.
        Dim probe As New Access.Application()
        ' A throwaway database gives the property count of a new text box, so one box per property
        ' of Text0 can be answered.
        probe.NewCurrentDatabase("probe.accdb")
        ' The first box was answered above, so the loop runs from 2: a count of 10 would add 9
        ' more Answers.
        For n As Integer = 2 To probe.CreateControl(probe.CreateForm().Name, Access.AcControlType.acTextBox).Properties.Count
            script.Answer(DialogResult.OK)
        Next
        script.
            Do(Sub()
                   ' Outlook: a résumé draft before another is deleted, and the other is still read.
                   For Each d As Outlook.MailItem In drafts
                       d.Delete()
                   Next
                   For Each subject In {"رزومه", "سلام"}
                       Dim m As Outlook.MailItem = drafts.Add()
                       m.To = "job@mail.example"
                       m.Subject = subject
                   Next
                   t.Button11.PerformClick()
               End Sub)
        ' Four boxes for each draft, and ok.
        For n As Integer = 1 To 9
            script.Answer(DialogResult.OK)
        Next
        script.
            Do(Sub() Assert.Equal({"سلام"}, drafts.Cast(Of Outlook.MailItem)().Select(Function(m) m.Subject))).
            Do(Sub()
                   ' Excel: C5 holding =2+2 passes, the number 4 fails.
                   t.Button28.PerformClick()
                   CType(Field(t, "shXL"), Excel.Worksheet).Range("C5").Formula = "=2+2"
                   t.Button57.PerformClick()
               End Sub).
            Answer(DialogResult.OK, AddressOf shown.Add).
            Do(Sub()
                   ' The value replaces the formula, so C5 still shows 4 but the check fails.
                   CType(Field(t, "appXL"), Excel.Application).Workbooks(1).ActiveSheet.Range("C5").Value = 4
                   t.Button57.PerformClick()
               End Sub).
            Answer(DialogResult.OK, AddressOf shown.Add).
            Do(Sub()
                   ' Outlook: the leave request draft passes and is deleted; another subject stays, with no ok.
                   draft("درخواست مرخصی")
                   ' Four boxes: the count, the recipient, the subject and ok.
                   t.Button9.PerformClick()
               End Sub)
        ' The four boxes of this check are appended to shown.
        For n As Integer = 1 To 4
            script.Answer(DialogResult.OK, AddressOf shown.Add)
        Next
        script.
            Do(Sub()
                   Assert.Equal(0, drafts.Count)
                   draft("سلام")
                   ' This time there are three boxes and no ok, and the draft is not deleted.
                   t.Button9.PerformClick()
               End Sub)
        For n As Integer = 1 To 3
            script.Answer(DialogResult.OK, AddressOf shown.Add)
        Next
        script.
            Do(Sub()
                   ' No message box is left visible, which shows the third box was the last one.
                   Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(b) b.GetType().Name = "MessageBoxForm" AndAlso b.Visible)
                   Assert.Equal(1, drafts.Count)
                   ' Word: a footer distance of 70.85 points passes, Word's 36 fails.
                   t.Button43.PerformClick()
                   ' Button43 opens Word and sets WordApp; each footer check shows the distance
                   ' and then ok or no.
                   CType(Field(t, "WordApp"), Word.Application).ActiveDocument.PageSetup.FooterDistance = 70.85F
                   t.Button53.PerformClick()
               End Sub).
            Answer(DialogResult.OK, AddressOf shown.Add).
            Answer(DialogResult.OK, AddressOf shown.Add).
            Do(Sub()
                   CType(Field(t, "WordApp"), Word.Application).ActiveDocument.PageSetup.FooterDistance = 36
                   t.Button53.PerformClick()
               End Sub).
            Answer(DialogResult.OK, AddressOf shown.Add).
            Answer(DialogResult.OK, AddressOf shown.Add).
            Do(Sub()
                   ' Access forms: Form1's gender combo with TextBox3's value list gives one ok, with another form there.
                   Dim acc As Access.Application = Field(t, "acc")
                   ' Another form is created and saved under its own name, so Form1 is not the
                   ' only form.
                   acc.DoCmd.Close(Access.AcObjectType.acForm, acc.CreateForm().Name, Access.AcCloseSave.acSaveYes)
                   acc.DoCmd.OpenForm("Form1")
                   ' The combo's value list matches TextBox3, so Button19 gives a single ok.
                   With acc.CreateControl("Form1", CType(111, Access.AcControlType))
                       .Name = "Cmbgender"
                       .Properties("RowSource").Value = "مرد;زن"
                       .Properties("RowSourceType").Value = "Value List"
                   End With
                   t.TextBox3.Text = "مرد;زن"
                   t.Button19.PerformClick()
               End Sub).
            Answer(DialogResult.OK, AddressOf checks.Add).
            Do(Sub()
                   ' No extra box was left open, which shows Button19 raised only one.
                   Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(b) b.GetType().Name = "MessageBoxForm" AndAlso b.Visible)
                   ' Access reports: Report1 after another report; its LastName control, then four more, the fifth coloured.
                   Dim acc As Access.Application = Field(t, "acc")
                   ' This report is saved first, so the report checked is not the first one
                   ' listed.
                   acc.CreateReport().Name = "Invoices"
                   acc.DoCmd.Close(Access.AcObjectType.acReport, "Invoices", Access.AcCloseSave.acSaveYes)
                   Dim report = acc.CreateReport()
                   For n = 1 To 5
                       ' Five text boxes bound to the LastName field; Button22 shows the fifth
                       ' one's colour, then ok.
                       acc.CreateReportControl(report.Name, Access.AcControlType.acTextBox, , , "LastName")
                   Next
                   report.Controls(0).Name = "LastName"
                   report.Controls(4).BackColor = 3315300
                   acc.DoCmd.Close(Access.AcObjectType.acReport, report.Name, Access.AcCloseSave.acSaveYes)
                   t.Button22.PerformClick()
               End Sub).
            Answer(DialogResult.OK, AddressOf checks.Add).
            Answer(DialogResult.OK, AddressOf checks.Add).
            Do(Sub()
                   ' Button72 shows LastName and ok, and the count taken here shows it adds no
                   ' fault.
                   faults = falsequ_a
                   t.Button72.PerformClick()
               End Sub).
            Answer(DialogResult.OK, AddressOf checks.Add).
            Answer(DialogResult.OK, AddressOf checks.Add).
            Do(Sub()
                   Assert.Equal(faults, falsequ_a)
                   ' Access tables: Button24 without Tblstudent counts a fault; after SizeX it reads the sizes.
                   t.Button24.PerformClick()
                   Assert.Equal(faults + 1, falsequ_a)
                   Dim db = New Access.Dao.DBEngine().OpenDatabase(database_path)
                   Dim student = db.CreateTableDef("Tblstudent")
                   ' Button26 shows 20, the size of FirstName.
                   student.Fields.Append(student.CreateField("FirstName", Access.Dao.DataTypeEnum.dbText, 20))
                   student.Fields.Append(student.CreateField("LastName", Access.Dao.DataTypeEnum.dbText, 50))
                   db.TableDefs.Append(student)
                   t.Button26.PerformClick()
               End Sub).
            Answer(DialogResult.OK, AddressOf checks.Add).
            Do(Sub() t.Button24.PerformClick()).
            Answer(DialogResult.OK, AddressOf checks.Add).
            Do(Sub()
                   ' Button25: Tbl_order with none of its four columns gives no.
                   Dim db = New Access.Dao.DBEngine().OpenDatabase(database_path)
                   ' Tbl_order holds none of the four columns Button25 looks for, so it answers
                   ' no.
                   Dim order = db.CreateTableDef("Tbl_order")
                   order.Fields.Append(order.CreateField("Total", Access.Dao.DataTypeEnum.dbCurrency))
                   db.TableDefs.Append(order)
                   t.Button25.PerformClick()
               End Sub).
            Answer(DialogResult.OK, AddressOf checks.Add).
            Do(Sub() t.Button54.PerformClick()).
            Answer(DialogResult.OK, AddressOf checks.Add).
            Answer(DialogResult.OK, AddressOf checks.Add).
            Answer(DialogResult.OK, AddressOf checks.Add).
            Do(Sub()
                   ' Excel: F5 centred vertically passes.
                   t.Button28.PerformClick()
                   ' F5 is centred vertically, so Button62 answers ok.
                   CType(Field(t, "shXL"), Excel.Worksheet).Range("F5").VerticalAlignment = Excel.XlVAlign.xlVAlignCenter
                   t.Button62.PerformClick()
               End Sub).
            Answer(DialogResult.OK, AddressOf checks.Add).
            Run()
        Assert.Equal({"ok", "no", "ok", "no",
                      "1", "admin@test.example", "درخواست مرخصی", "ok", "1", "admin@test.example", "سلام",
                      "70.85", "ok", "36", "no"}, shown)
        Assert.Equal({"ok", "3315300", "ok", "LastName", "ok", "20", "ok", "no", "ok", "-1125", "-1125", "ok"}, checks)
    End Sub

    <Fact>
    Public Sub Test_log_opens_PowerPoint_once_and_counts_its_presentations()
        Dim shown As New List(Of String)
        Dim f As test_log = Nothing
        Call New Script().
            Do(Sub()
                   f = New test_log
                   f.Show()
                   ' Button2 before anything else reports 0 presentations.
                   f.Button2.PerformClick()
               End Sub).
            Answer(DialogResult.OK, AddressOf shown.Add).
            Do(Sub()
                   ' Button1 opens PowerPoint with a presentation, so Button2 now reports 1; the
                   ' second Button1 below still leaves 1.
                   f.Button1.PerformClick()
                   f.Button2.PerformClick()
               End Sub).
            Answer(DialogResult.OK, AddressOf shown.Add).
            Do(Sub() f.Button1.PerformClick()).
            Answer(DialogResult.OK, AddressOf shown.Add).
            Run()
        ' oApp is private, so it is read through Field to check the window and the first slide's
        ' layout.
        Dim app As PowerPoint.Application = Field(f, "oApp")
        Assert.Equal({"0", "1", "1"}, shown)
        Assert.Equal(Microsoft.Office.Core.MsoTriState.msoTrue, app.Visible)
        Assert.Equal(PowerPoint.PpWindowState.ppWindowMaximized, app.WindowState)
        Assert.Equal(PowerPoint.PpSlideLayout.ppLayoutTitleOnly, app.Presentations(1).Slides(1).Layout)
    End Sub

    <Fact>
    Public Sub Preparing_skill_starts_Word_and_finds_the_running_Office_processes()
        Dim shown As New List(Of String)
        Dim f As preparing_skill = Nothing
        Dim winword As Process = Nothing
        Try
            ' A running WINWORD.EXE is what Button2 detects.
            winword = Fake("WINWORD.EXE")
            Call New Script().
                Do(Sub()
                       f = New preparing_skill
                       f.Show()
                       ' Button1 starts Word, and Button2 reports True while the fake process is
                       ' running.
                       f.Button1.PerformClick()
                       f.Button2.PerformClick()
                   End Sub).
                Answer(DialogResult.OK, AddressOf shown.Add).
                Do(Sub()
                       ' Once it is killed, Button2 reports False, which shows the True came from
                       ' the fake process; Buttons 3 to 5 also report False.
                       winword.Kill()
                       winword.WaitForExit()
                       f.Button2.PerformClick()
                   End Sub).
                Answer(DialogResult.OK, AddressOf shown.Add).
                Do(Sub() f.Button3.PerformClick()).
                Answer(DialogResult.OK, AddressOf shown.Add).
                Do(Sub() f.Button4.PerformClick()).
                Answer(DialogResult.OK, AddressOf shown.Add).
                Do(Sub() f.Button5.PerformClick()).
                Answer(DialogResult.OK, AddressOf shown.Add).
                Run()
        Finally
            ' The fake process is killed here if the test ended before the second step.
            If Not winword.HasExited Then winword.Kill()
        End Try
        Dim app As Word.Application = Field(f, "WordApp")
        Assert.True(app.Visible)
        Assert.Equal(1, app.Documents.Count)
        Assert.Equal({"True", "False", "False", "False", "False"}, shown)
    End Sub

    <Fact>
    Public Sub Frmaccess_reads_the_birthday_type_and_Text0_visibility_from_the_database()
        Dim shown As New List(Of String)
        Dim f As frmaccess = Nothing
        Call New Script().
            Do(Sub()
                   ' An empty database is created first for Button1 to open; Button1 also sets the
                   ' db and acc fields read below.
                   Call New Access.Application().NewCurrentDatabase(database_path)
                   f = New frmaccess
                   f.Show()
                   f.Button1.PerformClick()
                   Dim db As Access.Dao.Database = Field(f, "db"), acc As Access.Application = Field(f, "acc")
                   Dim table = db.CreateTableDef("Tblstudent")
                   ' A Date field gives the birthday type 8 and ok; changing it to 10 gives 10 and
                   ' no.
                   table.Fields.Append(table.CreateField("birthday", Access.Dao.DataTypeEnum.dbDate))
                   db.TableDefs.Append(table)
                   acc.CreateForm()
                   ' The new text box on Form1 is hidden, so Button3 shows False.
                   acc.CreateControl("Form1", Access.AcControlType.acTextBox).Properties("Visible").Value = False
                   acc.DoCmd.Close(Access.AcObjectType.acForm, "Form1", Access.AcCloseSave.acSaveYes)
                   f.Button2.PerformClick()
               End Sub).
            Answer(DialogResult.OK, AddressOf shown.Add).
            Answer(DialogResult.OK, AddressOf shown.Add).
            Do(Sub()
                   CType(Field(f, "db"), Access.Dao.Database).TableDefs("Tblstudent").Fields("birthday").Type = 10
                   f.Button2.PerformClick()
               End Sub).
            Answer(DialogResult.OK, AddressOf shown.Add).
            Answer(DialogResult.OK, AddressOf shown.Add).
            Do(Sub() f.Button3.PerformClick()).
            Answer(DialogResult.OK, AddressOf shown.Add).
            Run()
        Assert.Equal({"8", "ok", "10", "no", "False"}, shown)
    End Sub

    ''' <summary>Raises a control's event through its protected On... method, as Windows Forms does.</summary>
    Private Shared Sub Raise(c As Control, method As String, e As EventArgs)
        ' GetMethod with NonPublic and Instance finds the protected On method that the control's
        ' class inherits, and Invoke wraps any exception the handler throws.
        c.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    Private Shared Function Field(o As Object, name As String) As Object
        ' Reads a private instance field by name and returns it as Object, so callers cast it or
        ' assign it to a typed local; an unknown name makes GetField return Nothing, and the call
        ' then fails.
        Return o.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o)
    End Function

    ''' <summary>A process of this machine under an Office program's image name (a copy of sleep).</summary>
    Private Shared Function Fake(image As String) As Process
        ' /bin/sleep is copied under the Office image name into a temp folder and overwritten on
        ' each run; the process started from it sleeps for 60 seconds unless it is killed, and it
        ' runs directly because UseShellExecute is False.
        Dim exe = Path.Combine(Path.GetTempPath(), "azmoongir-fake", image)
        Directory.CreateDirectory(Path.GetDirectoryName(exe))
        File.Copy("/bin/sleep", exe, True)
        Return Process.Start(New ProcessStartInfo(exe, "60") With {.UseShellExecute = False})
    End Function
End Class
