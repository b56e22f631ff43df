' Stand-in for the nsoftware.InQB (QuickBooks Integrator) components, written from the program's callers
' ExportarQBW and NominasMostrarTotNom: Account, Journalentry, Objsearch, Check, Company, Qbobject,
' Employee and Item, with both enum spellings the two files use (atBank/atyBank, jtDebit/jtyDebit, ...).
' QuickBooks itself is a host program that is not here. Its company data is a file of JSON lines:
' the file named by the INQB_DATA environment variable, else ApplicationData\InQB\qb.jsonl.
' Every Add appends what it received as one line ({"Type":"Check",...}); Search and Get answer from
' the lines in the file, so the accounts, names and company a run expects are lines put there first:
'   {"Type":"Company","CompanyName":"..."}   {"Type":"Account","AccountName":"...","AccountType":"Bank"}
'   {"Type":"OtherName","Name":"..."}        (Employee, Vendor and Customer lines with a Name count as names)
' A search result's Aggregate is its line; QBResponseAggregate loads one into a component.
Imports System.ComponentModel
Imports System.IO
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Namespace Global.nsoftware.InQB

    Public Enum AccountTypeTypes
        atBank = 1
        atExpense = 2
        atOtherCurrentLiability = 3
        atyBank = 1
        atyExpense = 2
        atyOtherCurrentLiability = 3
    End Enum

    Public Enum JournalLineTypes
        jtDebit = 1
        jtCredit = 2
        jtyDebit = 1
        jtyCredit = 2
    End Enum

    Public Enum ObjsearchQueryTypes
        qbAccountQuery = 1
        qbCheckQuery = 2
        qbOtherNameQuery = 3
        qbNameQuery = 4
        qbtBankAccountQuery = 5
    End Enum

    ''' <summary>The company data file: one JSON object a line.</summary>
    Friend Module QBData
        Public ReadOnly Property DataFile As String
            Get
                Dim f As String = Environment.GetEnvironmentVariable("INQB_DATA")
                If String.IsNullOrEmpty(f) Then f = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "InQB", "qb.jsonl")
                Return f
            End Get
        End Property

        Public Function ReadAll() As List(Of JObject)
            Dim list As New List(Of JObject)
            If Not File.Exists(DataFile) Then Return list
            For Each line As String In File.ReadAllLines(DataFile)
                If line.Trim() <> "" Then list.Add(JObject.Parse(line))
            Next
            Return list
        End Function

        Public Sub Append(record As JObject)
            Dim dir As String = Path.GetDirectoryName(Path.GetFullPath(DataFile))
            If Not Directory.Exists(dir) Then Directory.CreateDirectory(dir)
            File.AppendAllText(DataFile, record.ToString(Formatting.None) & Environment.NewLine)
        End Sub

        Public Function Str(o As JObject, name As String) As String
            Dim t As JToken = o(name)
            Return If(t Is Nothing OrElse t.Type = JTokenType.Null, "", t.ToString())
        End Function

        Public Function AccountTypeName(t As AccountTypeTypes) As String
            Select Case t
                Case AccountTypeTypes.atBank : Return "Bank"
                Case AccountTypeTypes.atExpense : Return "Expense"
                Case AccountTypeTypes.atOtherCurrentLiability : Return "OtherCurrentLiability"
                Case Else : Return ""
            End Select
        End Function

        Public Function AccountTypeOf(name As String) As AccountTypeTypes
            Select Case name
                Case "Bank" : Return AccountTypeTypes.atBank
                Case "Expense" : Return AccountTypeTypes.atExpense
                Case "OtherCurrentLiability" : Return AccountTypeTypes.atOtherCurrentLiability
                Case Else : Return 0
            End Select
        End Function
    End Module

    ''' <summary>What every component has: the About text and the Me.components constructor.</summary>
    Public MustInherit Class QBComponent
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property About As String = ""
    End Class

    Public Class Account
        Inherits QBComponent

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property AccountName As String = ""
        Public Property AccountType As AccountTypeTypes

        Public WriteOnly Property QBResponseAggregate As String
            Set(value As String)
                ' This setter reads one JSON line of the data file, whereas InQB's
                ' QBResponseAggregate holds a qbXML aggregate from QuickBooks, so a qbXML string
                ' throws a parse error here.
                Dim o As JObject = JObject.Parse(value)
                AccountName = Str(o, "AccountName")
                AccountType = AccountTypeOf(Str(o, "AccountType"))
            End Set
        End Property

        ''' <summary>Adds the account; a name already in use is refused, as QuickBooks does.</summary>
        Public Sub Add()
            For Each o As JObject In ReadAll()
                If Str(o, "Type") = "Account" AndAlso String.Equals(Str(o, "AccountName"), AccountName, StringComparison.OrdinalIgnoreCase) Then
                    Throw New InvalidOperationException("The name """ & AccountName & """ of the list element is already in use.")
                End If
            Next
            ' The stub only appends a line to the data file. InQB sends the account to the
            ' QuickBooks company, and here the duplicate-name check above looks only at that file.
            Append(New JObject From {{"Type", "Account"}, {"AccountName", AccountName}, {"AccountType", AccountTypeName(AccountType)}})
        End Sub

        Public Sub Reset()
            AccountName = ""
            AccountType = 0
        End Sub
    End Class

    Public Class JournalLine
        Public Property LineType As JournalLineTypes
        Public Property AccountName As String = ""
        Public Property EntityName As String = ""
        Public Property Amount As String = ""
    End Class

    Public Class Journalentry
        Inherits QBComponent

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public ReadOnly Property JournalLines As New List(Of JournalLine)
        Public Property RefNumber As String = ""
        Public Property TransactionDate As String = ""

        ''' <summary>
        ''' Lines are written as given, with no check that debits equal credits or that the accounts
        ''' and names exist. QuickBooks refuses an unbalanced entry or one naming an unknown
        ''' account.
        ''' </summary>
        Public Sub Add()
            Dim lines As New JArray()
            For Each l As JournalLine In JournalLines
                lines.Add(New JObject From {{"LineType", If(l.LineType = JournalLineTypes.jtDebit, "Debit", If(l.LineType = JournalLineTypes.jtCredit, "Credit", ""))},
                                            {"AccountName", l.AccountName}, {"EntityName", l.EntityName}, {"Amount", l.Amount}})
            Next
            Append(New JObject From {{"Type", "JournalEntry"}, {"RefNumber", RefNumber}, {"TransactionDate", TransactionDate}, {"JournalLines", lines}})
        End Sub

        Public Sub Reset()
            JournalLines.Clear()
            RefNumber = ""
            TransactionDate = ""
        End Sub
    End Class

    Public Class ExpenseLine
        Public Property AccountName As String = ""
        Public Property Amount As String = ""
    End Class

    Public Class Check
        Inherits QBComponent

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public ReadOnly Property Expenses As New List(Of ExpenseLine)
        Public Property AccountName As String = ""
        Public Property PayeeName As String = ""
        Public Property Memo As String = ""
        Public Property RefNumber As String = ""
        Public Property TransactionDate As String = ""
        Public Property Address As String = ""

        Public WriteOnly Property QBResponseAggregate As String
            Set(value As String)
                Dim o As JObject = JObject.Parse(value)
                Expenses.Clear()
                AccountName = Str(o, "AccountName")
                PayeeName = Str(o, "PayeeName")
                Memo = Str(o, "Memo")
                RefNumber = Str(o, "RefNumber")
                TransactionDate = Str(o, "TransactionDate")
                Address = Str(o, "Address")
                Dim lines As JArray = TryCast(o("Expenses"), JArray)
                If lines IsNot Nothing Then
                    For Each l As JObject In lines
                        Expenses.Add(New ExpenseLine With {.AccountName = Str(l, "AccountName"), .Amount = Str(l, "Amount")})
                    Next
                End If
            End Set
        End Property

        ''' <summary>
        ''' The check is appended as given, without checking that its bank account, expense accounts
        ''' or payee exist. QuickBooks rejects a check whose references it cannot find.
        ''' </summary>
        Public Sub Add()
            Dim lines As New JArray()
            For Each l As ExpenseLine In Expenses
                lines.Add(New JObject From {{"AccountName", l.AccountName}, {"Amount", l.Amount}})
            Next
            Append(New JObject From {{"Type", "Check"}, {"AccountName", AccountName}, {"PayeeName", PayeeName}, {"RefNumber", RefNumber},
                                     {"TransactionDate", TransactionDate}, {"Memo", Memo}, {"Address", Address}, {"Expenses", lines}})
        End Sub

        Public Sub Reset()
            Expenses.Clear()
            AccountName = ""
            PayeeName = ""
            Memo = ""
            RefNumber = ""
            TransactionDate = ""
            Address = ""
        End Sub
    End Class

    Public Class ObjsearchResult
        Public Property Aggregate As String = ""
    End Class

    Public Class Objsearch
        Inherits QBComponent

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property QueryType As ObjsearchQueryTypes
        Public Property SpecialQueryType As String = ""
        Public ReadOnly Property Results As New List(Of ObjsearchResult)

        ''' <summary>Fills Results with the lines of the kind QueryType asks for.</summary>
        Public Sub Search()
            Results.Clear()
            For Each o As JObject In ReadAll()
                Dim t As String = Str(o, "Type")
                Dim hit As Boolean
                Select Case QueryType
                    Case ObjsearchQueryTypes.qbAccountQuery : hit = (t = "Account")
                    Case ObjsearchQueryTypes.qbtBankAccountQuery : hit = (t = "Account" AndAlso Str(o, "AccountType") = "Bank")
                    Case ObjsearchQueryTypes.qbCheckQuery : hit = (t = "Check")
                    Case ObjsearchQueryTypes.qbOtherNameQuery : hit = (t = "OtherName")
                    Case ObjsearchQueryTypes.qbNameQuery : hit = (t = "OtherName" OrElse t = "Employee" OrElse t = "Vendor" OrElse t = "Customer")
                    Case Else : hit = False
                End Select
                If hit Then Results.Add(New ObjsearchResult With {.Aggregate = o.ToString(Formatting.None)})
            Next
        End Sub

        Public Sub Reset()
            Results.Clear()
            QueryType = 0
            SpecialQueryType = ""
        End Sub
    End Class

    Public Class Company
        Inherits QBComponent

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property CompanyName As String = ""

        ''' <summary>Reads the company name from the last Company line; empty when there is none.</summary>
        Public Sub [Get]()
            ' The name comes from the data file, not from the company open in QuickBooks as with
            ' InQB.
            CompanyName = ""
            For Each o As JObject In ReadAll()
                If Str(o, "Type") = "Company" Then CompanyName = Str(o, "CompanyName")
            Next
        End Sub
    End Class

    Public Class Qbobject
        Inherits QBComponent

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Private _object As New JObject()

        Public Property QBResponseAggregate As String
            Get
                Return _object.ToString(Formatting.None)
            End Get
            Set(value As String)
                _object = JObject.Parse(value)
            End Set
        End Property

        ''' <summary>A field of the loaded object by name; empty when it has none.</summary>
        Public Function GetProperty(name As String) As String
            Return Str(_object, name)
        End Function

        Public Sub Reset()
            _object = New JObject()
        End Sub
    End Class

    Public Class Employee
        Inherits QBComponent

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property Address As String = ""

        Public Sub Reset()
            Address = ""
        End Sub
    End Class

    Public Class Item
        Inherits QBComponent

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property InventoryTotalValue As String = ""
    End Class

End Namespace
