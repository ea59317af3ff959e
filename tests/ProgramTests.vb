Imports System.Windows.Forms
Imports MicroFour.StrataFrame.UI.Windows.Forms
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ProgramTests

    ''' <summary>
    ''' Any type from a program's assembly selects that program; StartMainForm then finds the
    ''' assembly's MyApplication and builds its main form the way the program's start does.
    ''' </summary>
    Private Shared ReadOnly StandAlone As Reflection.Assembly = GetType(BrowseDialogFormOpenTest.MainForm).Assembly
    Private Shared ReadOnly Mdi As Reflection.Assembly = GetType(MDIClientTest.MainForm).Assembly

    Public Shared ReadOnly Property Programs() As TheoryData(Of Boolean)
        Get
            ' False selects the stand-alone program and True the MDI one, matching the isMdi
            ' parameter of each theory.
            Return New TheoryData(Of Boolean) From {False, True}
        End Get
    End Property

    ' Starts a program and opens its Customers window through "View Customers", answering the Browse dialog.
    Private Shared Function OpenCustomers(ByVal main As Form, ByVal answer As Action(Of Form)) As Form
        ' The main form is shown first so that its child controls are created; the link menu lays
        ' out its links in OnCreateControl, so ClickLink finds no LinkLabel before that.
        main.Show()
        ' The timer is live only while the link's click runs; the modal Browse dialog keeps a
        ' message loop going, so Tick can answer it, and disposing the timer stops it answering
        ' later dialogs.
        Using AnswerBrowseDialogs(answer)
            ClickLink(main, "View Customers")
        End Using
        ' Last gives the newest Customers window, as every click on the link opens another one.
        Return Application.OpenForms.OfType(Of MDIClientTest.CustomersForm)().Last()
    End Function

    ''' <summary>
    ''' Joins the five bound boxes with "|", so a window with nothing loaded gives "||||", which is
    ''' four separators and no values.
    ''' </summary>
    Private Shared Function Boxes(ByVal customers As Form) As String
        Return String.Join("|", New String() {"txtPK", "txtFirstName", "txtLastName", "txtCity", "txtEmail"} _
            .Select(Function(name) Find(Of Control)(customers, name).Text))
    End Function

    ''' <summary>
    ''' An empty value leaves that field out of the criteria, so Search(dialog, "", "") lists every
    ''' customer.
    ''' </summary>
    Private Shared Sub Search(ByVal dialog As Form, ByVal city As String, ByVal firstName As String)
        Find(Of Control)(dialog, "cust_City").Text = city
        Find(Of Control)(dialog, "cust_FirstName").Text = firstName
        Click(dialog, "btnSearch")
    End Sub

    <Theory>
    <InlineData(False, "BrowseDialog OnLoad Test:  Stand Alone Version")>
    <InlineData(True, "BrowseDialog OnLoad Test: MDI Version")>
    Public Sub MainWindowShowsHeaderAndActions(ByVal isMdi As Boolean, ByVal title As String)
        ' Shown so that the header, the container and the link menu have their child controls
        ' created before they are checked.
        Using main As Form = StartMainForm(If(isMdi, Mdi, StandAlone))
            main.Show()
            Dim header As GradientFormHeader = Find(Of GradientFormHeader)(main, "gfhMain")
            Assert.True(header.Visible)
            Assert.Equal(title, header.Title)
            Assert.Equal(isMdi, main.IsMdiContainer)
            Assert.Equal("Actions", Find(Of ThemedContainer)(main, "tcActions").Title)
            ' Single also proves that the menu holds exactly one link.
            Assert.Equal("View Customers", Find(Of Control)(main, "tlmActions").Controls.OfType(Of LinkLabel)().Single().Text)
        End Using
    End Sub

    <Theory>
    <MemberData(NameOf(Programs))>
    Public Sub ViewCustomersOpensAnotherCustomersWindowEachClick(ByVal isMdi As Boolean)
        Using main As Form = StartMainForm(If(isMdi, Mdi, StandAlone))
            ' Cancel closes each Browse dialog, yet each click must still leave its own visible
            ' Customers window.
            Dim first As Form = OpenCustomers(main, Sub(dialog) Click(dialog, "btnCancel"))
            Dim second As Form = OpenCustomers(main, Sub(dialog) Click(dialog, "btnCancel"))
            Assert.NotSame(first, second)
            For Each customers As Form In New Form() {first, second}
                Assert.True(customers.Visible)
                ' In the MDI program the window is an MDI child of the main form with no owner; in
                ' the stand-alone program it is owned by the main form and has no MDI parent.
                Assert.Same(If(isMdi, main, Nothing), customers.MdiParent)
                Assert.Same(If(isMdi, Nothing, main), customers.Owner)
            Next
        End Using
    End Sub

    <Theory>
    <MemberData(NameOf(Programs))>
    Public Sub BrowseSearchesByCityAndLoadsThePickedCustomer(ByVal isMdi As Boolean)
        ' Filled inside the answer, while the dialog is still open, because the results list goes
        ' away with the dialog once OK closes it.
        Dim rows As String() = Nothing
        Using main As Form = StartMainForm(If(isMdi, Mdi, StandAlone))
            Dim customers As Form = OpenCustomers(main, Sub(dialog)
                                                              Search(dialog, "Springfield", "")
                                                              rows = ResultRows(dialog)
                                                              ' Items(1) is the second result, Elena Fischer; OK
                                                              ' loads the found rows on that one, so the boxes
                                                              ' must show her and not the first result.
                                                              Find(Of ListView)(dialog, "lvResults").Items(1).Selected = True
                                                              Click(dialog, "btnOK")
                                                          End Sub)
            ' Each result row holds the layout's columns in order: the city, then "last, first",
            ' then the e-mail address.
            Assert.Equal(New String() {"Springfield|Berg, Anna|anna.berg@example.com", "Springfield|Fischer, Elena|elena.fischer@example.com"}, rows)
            ' The key 3 is the record's own PK, not its position among the two results, which
            ' would be 1 or 2.
            Assert.Equal("3|Elena|Fischer|Springfield|elena.fischer@example.com", Boxes(customers))
        End Using
    End Sub

    <Fact>
    Public Sub SearchCriteriaCombineAndCancelLeavesTheWindowAsItWas()
        Dim counts As New List(Of Integer)
        Dim combined As String() = Nothing
        Using main As Form = StartMainForm(Mdi)
            Dim customers As Form = OpenCustomers(main, Sub(dialog)
                                                              Search(dialog, "", "")
                                                              counts.Add(ResultRows(dialog).Length)
                                                              ' Both criteria must match, and the comparison
                                                              ' ignores case, so "riverton" still finds the
                                                              ' Riverton customer.
                                                              Search(dialog, "riverton", "Ines")
                                                              combined = ResultRows(dialog)
                                                              Search(dialog, "Nowhere", "")
                                                              counts.Add(ResultRows(dialog).Length)
                                                              Click(dialog, "btnCancel")
                                                          End Sub)
            ' 6 is every customer with no criteria; a city that no customer has gives an empty
            ' list rather than an error.
            Assert.Equal(New Integer() {6, 0}, counts)
            Assert.Equal(New String() {"Riverton|Jansen, Ines|ines.jansen@example.com"}, combined)
            ' Cancel loads nothing into the window, so all five boxes stay empty.
            Assert.Equal("||||", Boxes(customers))
        End Using
    End Sub

    <Fact>
    Public Sub ToolbarMovesThroughTheLoadedCustomersAndBrowsesAgain()
        ' Counts the Browse dialogs answered: the first one searches Springfield and accepts, and
        ' any later one is cancelled.
        Dim opened As Integer = 0
        Using main As Form = StartMainForm(StandAlone)
            Dim customers As Form = OpenCustomers(main, Sub(dialog)
                                                              opened += 1
                                                              If opened = 1 Then Search(dialog, "Springfield", "")
                                                              Click(dialog, If(opened = 1, "btnOK", "btnCancel"))
                                                          End Sub)
            Dim txtFirstName As Control = Find(Of Control)(customers, "txtFirstName")
            Dim toolbar As ToolStrip = Find(Of ToolStrip)(customers, "MaintenanceFormToolStrip1")
            ' OK was clicked with no row selected, so the first found row, Anna, is current.
            Assert.Equal("Anna", txtFirstName.Text)
            Dim seen As New List(Of String)
            For Each button As String In New String() {"tsbNext", "tsbNext", "tsbFirst", "tsbLast", "tsbPrevious", "tsbPrevious"}
                toolbar.Items(button).PerformClick()
                seen.Add(txtFirstName.Text)
            Next
            ' Moves stop at the ends instead of wrapping: from Anna, Next gives Elena, a second
            ' Next stays on Elena, First gives Anna, Last gives Elena, Previous gives Anna, and a
            ' second Previous stays on Anna.
            Assert.Equal(New String() {"Elena", "Elena", "Anna", "Elena", "Anna", "Anna"}, seen)

            ' A new answer is needed because the first timer was disposed when OpenCustomers
            ' returned; this time the toolbar's Browse button opens the dialog.
            Using AnswerBrowseDialogs(Sub(dialog)
                                          opened += 1
                                          Click(dialog, "btnCancel")
                                      End Sub)
                toolbar.Items("tsbBrowse").PerformClick()
            End Using
            ' The second dialog was answered, and cancelling it keeps the loaded row on screen.
            Assert.Equal(2, opened)
            Assert.Equal("Anna", txtFirstName.Text)
        End Using
    End Sub

End Class
