''' <summary>
''' Constants of the library: control type names, SQL pieces, access codes, name prefixes and the
''' .NET type names and Excel settings used by ExcelObject.
''' </summary>
Public Module Constants
    Public Const PrefixForm As String = "Frm"
    Public Const PrefixLabelDataCtrl As String = "lbl"
    Public Const PrefixButtonFind As String = "btnFind"

    Public Const [Select] As String = "SELECT "
    Public Const [From] As String = " AS value FROM "
    Public Const [Where] As String = " WHERE "
    Public Const Equal As String = "='"
    Public Const SingleQuote As String = "'"

    ''' <summary>Placeholders that GetAccessType replaces in the access query.</summary>
    Public Const SearchUser As String = "%user%"
    Public Const SearchModule As String = "%module%"

    ''' <summary>Values the access query returns.</summary>
    Public Const FormForbidden As String = "F"
    Public Const FormNoAccess As String = "N"
    Public Const FormReadOnly As String = "R"
    Public Const FormReadWrite As String = "W"

    Public Const ErrorField1 As String = "Il campo "
    Public Const ErrorField2 As String = " non esiste"

    Public Const Withoutf8FontName As String = "Arial"
    Public Const AllColumns As String = "A:IV"
    Public Const ExcelPkgName As String = "EXCEL"
    Public Const StringFieldType As String = "System.String"
    Public Const CharFieldType As String = "System.Byte"
    Public Const ShortFieldType As String = "System.Int16"
    Public Const LongFieldType As String = "System.Int32"
    Public Const SingleFieldType As String = "System.Single"
    Public Const DateTimeFieldType As String = "System.DateTime"

    ''' <summary>Type names that FormManager compares with Ctrl.GetType.Name.</summary>
    Public Class ControlCode
        Public Const TextBox As String = "TextBox"
        Public Const TextBoxEx As String = "TextBoxEx"
        Public Const LabelEx As String = "LabelEx"
        Public Const ComboBox As String = "ComboBox"
        Public Const ComboBoxEx As String = "ComboBoxEx"
        Public Const NumberBox As String = "NumberBox"
        Public Const NumericBox As String = "NumericBox"
        Public Const ListBox As String = "ListBox"
        Public Const CheckBox As String = "CheckBox"
        Public Const CheckBoxEx As String = "CheckBoxEx"
        Public Const DateBox As String = "DateBox"
        Public Const DateBoxEx As String = "DateTimeBox"
        Public Const TimeBox As String = "TimeBox"
        Public Const Button As String = "Button"
        Public Const ButtonEx As String = "ButtonEx"
    End Class

    ''' <summary>How a check box is stored in a field.</summary>
    Public Class FieldValue
        Public Const CheckYes As String = "S"
        Public Const CheckNo As String = "N"
    End Class

    Public Class FieldFormat
        Public Const [Date] As String = "yyyyMMdd"
    End Class
End Module
