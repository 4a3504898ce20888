' Loads, shows, filters and saves the bills, income and shopping data of a profile file, binding
' three grids to tables whose layout comes from the schema file SHM.lpb in the startup folder.
' loaddata and showdefaultprofile both rebuild Ds, the binding sources and the shared lookup
' lists, then call the update, combo-loading and overview routines in the same order. The
' unabletoloadprofile flag set during loading is what savechanges checks before writing.
Imports System.IO
Imports Microsoft.Win32
Imports OpenNETCF.Desktop.Communication
Imports System.Drawing.Printing
Imports System.Drawing
Imports Microsoft.Reporting.WinForms

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "MoveWindows"
    Public Sub loaddata()

        ' Cleared on every load so that a failure from an earlier profile does not block saving
        ' this one.
        unabletoloadprofile = False

        newdata = True


        Ds = New ds


        ' The schema is read before any data so the Bills, Income and Shopping tables exist even
        ' when the profile file is new, empty or unreadable.
        Ds.ReadXmlSchema(Application.StartupPath + "\SHM.lpb")

        If IO.File.Exists(profiletoload) Then


            Try


                ' When a profile with content fails to parse, unabletoloadprofile is set, and the
                ' grids bind to the empty schema tables. A new profile's file is empty.
                Ds.ReadXml(profiletoload)
            Catch ex As Exception

                unabletoloadprofile = New FileInfo(profiletoload).Length > 0

            End Try

        Else


            ' Close releases the handle at once so a later ReadXml or save can open the same path.
            System.IO.File.Create(profiletoload).Close()

        End If

        BillsBindingSource.DataSource = Ds.Tables("Bills")

        IncomeBindingSource.DataSource = Ds.Tables("Income")

        ShoppingBindingSource.DataSource = Ds.Tables("Shopping")

        dgbills.DataSource = BillsBindingSource

        dgincome.DataSource = IncomeBindingSource

        dgshopping.DataSource = ShoppingBindingSource

        shoploaded = True

        ' Fresh lists are made on each load; the update and combo routines below refill them from
        ' the new tables.
        shopcategory = New ArrayList
        incomecategory = New ArrayList
        expensecategory = New ArrayList
        itemforlist = New ArrayList
        storelist = New ArrayList
        accountlist = New ArrayList
        incomemethod = New ArrayList
        incomepattern = New ArrayList
        Payment_Method = New ArrayList
        Payment_Pattern = New ArrayList

        accountlist.Clear()
        storelist.Clear()
        itemforlist.Clear()
        expensecategory.Clear()
        incomecategory.Clear()
        shopcategory.Clear()
        incomemethod.Clear()
        incomepattern.Clear()


        ' Reset before the routines below so that loadaccounts runs after the income, shopping and
        ' bill data have been refreshed.
        accountloaded = False

        updateincomedata()


        updateshoppingdata()


        updatebilldata()


        loadcombos()

        loadshoppingbombos()

        loadaccounts()


        showoverview()

        ' When showprofile is False, a blank string replaces any earlier profile name in the
        ' status bar.
        If showprofile Then
            ToolStripStatusLabel1.Text = getfilename(profiletoload)

        Else
            ToolStripStatusLabel1.Text = "                                                             "
        End If


        ' newdata stays True for the whole reload and is cleared only after every grid and combo
        ' has been refilled.
        newdata = False

    End Sub

    Public Function getfilename(ByVal fullstring As String) As String

        Try


            Dim s As String = "                                                             "
            Dim fi As New FileInfo(fullstring)


            ' Only the extension at the end of the name is removed.
            Dim justthefilename As String = Path.GetFileNameWithoutExtension(fi.Name)



            ' Pads with trailing spaces until the length is eight less than the blank template
            ' above. A longer name is returned unchanged. If the path cannot be parsed, the
            ' exception is swallowed and the function returns Nothing.
            Do While justthefilename.Length < (s.Length - 8)

                justthefilename = justthefilename & " "

            Loop


            Return justthefilename


        Catch ex As Exception

        End Try


    End Function
    Public Sub filterunregistered()

        Try

            If registered = False Then
                For Each dg As DataGridViewRow In dgbills.Rows

                    ' Indices 0, 1 and 2 stay visible, so an unregistered copy shows at most three
                    ' rows per grid. Any exception stops the filtering silently, and rows already
                    ' hidden stay hidden.
                    If dg.Index > 2 Then
                        dg.Visible = False
                    End If

                Next

                For Each dg As DataGridViewRow In dgincome.Rows

                    If dg.Index > 2 Then
                        dg.Visible = False
                    End If

                Next


                For Each dg As DataGridViewRow In dgshopping.Rows

                    If dg.Index > 2 Then
                        dg.Visible = False
                    End If

                Next

            End If


        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Binds the grids to the empty schema tables without reading any profile file. It does not
    ''' change newdata, unabletoloadprofile or the status label.
    ''' </summary>
    Public Sub showdefaultprofile()

        ' if unable to load profile selected show ower profile

        Ds = New ds


        Ds.ReadXmlSchema(Application.StartupPath + "\SHM.lpb")

        Try
            Select Case profiletoload
                ' The form is shown only when a profile path is set.
                Case Is <> ""

                    Me.Show()

            End Select
        Catch ex As Exception

        End Try


        BillsBindingSource.DataSource = Ds.Tables("Bills")

        IncomeBindingSource.DataSource = Ds.Tables("Income")

        ShoppingBindingSource.DataSource = Ds.Tables("Shopping")

        dgbills.DataSource = BillsBindingSource

        dgincome.DataSource = IncomeBindingSource

        dgshopping.DataSource = ShoppingBindingSource

        shoploaded = True

        shopcategory = New ArrayList
        incomecategory = New ArrayList
        expensecategory = New ArrayList
        itemforlist = New ArrayList
        storelist = New ArrayList
        accountlist = New ArrayList
        incomemethod = New ArrayList
        incomepattern = New ArrayList
        Payment_Method = New ArrayList
        Payment_Pattern = New ArrayList

        accountlist.Clear()
        storelist.Clear()
        itemforlist.Clear()
        expensecategory.Clear()
        incomecategory.Clear()
        shopcategory.Clear()
        incomemethod.Clear()
        incomepattern.Clear()


        accountloaded = False

        updateincomedata()


        updateshoppingdata()


        updatebilldata()


        loadcombos()

        loadshoppingbombos()

        loadaccounts()


        showoverview()

    End Sub

    Public Sub hidefiter()

        Try

            For Each obj In fltercontrols

                obj.Visible = False

            Next

        Catch ex As Exception

        End Try

        ' Outside the Try, so the date label is hidden even if hiding a filter control throws.
        lbcaldate.Visible = False

    End Sub
    Public Sub showfilter()


        For Each obj In fltercontrols

            obj.Visible = True

        Next

        ' Bill and income grids offer Account and Category filters, while the shopping grid offers
        ' Category, Store and Item For. Any other view leaves the previous items in place.
        Select Case currentshowing

            Case showing.billgrid

                Me.cbfiltertype.Items.Clear()

                Me.cbfiltertype.Items.Add("Account")

                Me.cbfiltertype.Items.Add("Category")

            Case showing.incomegrid

                Me.cbfiltertype.Items.Clear()
                Me.cbfiltertype.Items.Add("Account")
                Me.cbfiltertype.Items.Add("Category")

            Case showing.shoppinggrid

                Me.cbfiltertype.Items.Clear()
                Me.cbfiltertype.Items.Add("Category")
                Me.cbfiltertype.Items.Add("Store")
                Me.cbfiltertype.Items.Add("Item For")


        End Select

        Me.cbfiltertype.Focus()

    End Sub
    Public Function savechanges() As Boolean

        If profiletoload = "" Then

            ' The loop ends only once profiletoload is non-empty, so the newprofile dialog must
            ' set it; closing the dialog without a path opens it again.
            Do While profiletoload = ""

                Dim form As New newprofile

                form.ShowDialog()

                'go to create new profile


            Loop


        End If

        ' A profile that could not be loaded is not overwritten.
        If unabletoloadprofile Then
            Return False
        End If

        ' StreamWriter replaces the whole file, so the saved profile holds only what Ds contains
        ' now.
        Dim writer As New StreamWriter(profiletoload)

        Ds.WriteXml(writer)

        writer.Close()

        Return True

    End Function

    Public Sub togglesync(ByVal enabled As Boolean)

        ' Sync is forced off when RAPI is not installed, whatever the caller asks.
        If rapiinstalled = False Then
            enabled = False
        End If

        If enabled = True Then
            ' When sync is shown, the settings button moves 87 pixels right, from 711 to 798, to
            ' make room. Otherwise it takes the sync button's place at 711.
            Me.syncbutton.Location = New Point(711, 0)
            Me.syncbutton.Visible = True
            Me.btnsettings.Location = New Point(798, 0)

        Else

            syncbutton.Visible = False
            Me.btnsettings.Location = New Point(711, 0)

        End If


    End Sub


    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


        ' A failure while saving the column layout is swallowed so the form still closes.
        Try

            savecolums()

        Catch ex As Exception

        End Try

    End Sub

#End Region ' MoveWindows


End Class
