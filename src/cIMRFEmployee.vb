''' <summary>
''' One employee's IMRF record: the FE button sets the ID and SSN, the report adds the rest.
''' </summary>
Public Class cIMRFEmployee
    Public s_emp_id As String
    Public s_member_ssn As String
    Public s_member_name As String
    Public s_member_gender As String
    Public i_report_month As Integer
    Public i_report_year As Integer
    Public s_plan_code01 As String
    Public s_plan_code02 As String
    Public s_plan_code03 As String
    Public s_plan_code04 As String
    Public m_basis As Decimal
    Public m_deduction01 As Decimal
    Public m_deduction02 As Decimal
    Public m_deduction03 As Decimal
    Public m_deduction04 As Decimal
End Class
