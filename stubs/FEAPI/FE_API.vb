' Stand-in for the FE payroll API, which is a host that cannot be had here. It holds only the
' members that the program calls. Its data for database number N is the plain text file
' employeesN.txt in the folder that the environment variable FE_API_DATA names, one employee a
' line: user-defined ID, SSN (with or without dashes, or blank). Sign-in is not rebuilt: Init
' checks neither the key nor the credentials.
Namespace AFNDotNetAPI

    Public Enum AppMode
        amStandalone
    End Enum

    Public Class FE_API
        Private s_DataFile As String

        ''' <summary>True when the stand-in holds data for the database number.</summary>
        Public Function Init(ByVal sKey As String, ByVal sUserName As String, ByVal sPassword As String,
                             ByVal iDatabaseNo As Integer, ByVal sLocation As String, ByVal eMode As AppMode) As Boolean
            Dim s_Folder As String = Environment.GetEnvironmentVariable("FE_API_DATA")
            If String.IsNullOrEmpty(s_Folder) Then Return False
            s_DataFile = Path.Combine(s_Folder, "employees" & iDatabaseNo & ".txt")
            Return File.Exists(s_DataFile)
        End Function

        ''' <summary>The data file that Init found, handed to CPYEmployees.Init.</summary>
        Public ReadOnly Property SessionContext As Object
            Get
                Return s_DataFile
            End Get
        End Property
    End Class

End Namespace

Namespace PYDotNetAPI

    Public Enum EPYEMPLOYEESFields
        PYEMPLOYEES_fld_USERDEFINEDID
        PYEMPLOYEES_fld_EMPLOYEESSN
    End Enum

    Public Class CPYEmployee
        Friend s_UserDefinedID As String
        Friend s_EmployeeSSN As String

        ''' <summary>The field's value; Nothing for a blank SSN.</summary>
        Public ReadOnly Property Fields(ByVal eField As EPYEMPLOYEESFields) As Object
            Get
                If eField = EPYEMPLOYEESFields.PYEMPLOYEES_fld_USERDEFINEDID Then Return s_UserDefinedID
                Return s_EmployeeSSN
            End Get
        End Property

        Public Sub CloseDown()
        End Sub
    End Class

    Public Class CPYEmployees
        Implements IEnumerable

        Private o_Employees As New List(Of CPYEmployee)

        ''' <summary>Reads the employees of the database that the session context names.</summary>
        Public Sub Init(ByVal oSessionContext As Object, ByVal bReadOnly As Boolean)
            o_Employees.Clear()
            For Each s_Line As String In File.ReadAllLines(CStr(oSessionContext))
                If s_Line.Trim().Length = 0 Then Continue For
                Dim s_Parts() As String = s_Line.Split(","c)
                Dim oEmp As New CPYEmployee
                oEmp.s_UserDefinedID = s_Parts(0).Trim()
                If s_Parts.Length > 1 AndAlso s_Parts(1).Trim().Length > 0 Then oEmp.s_EmployeeSSN = s_Parts(1).Trim()
                o_Employees.Add(oEmp)
            Next
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return o_Employees.GetEnumerator()
        End Function

        Public Sub CloseDown()
            o_Employees.Clear()
        End Sub
    End Class

End Namespace
