' Stand-in for Crystal Reports' report objects in CrystalDecisions.CrystalReports.Engine:
' ReportDefinition.ReportObjects(name), TextObject.Text, FieldObject and AreaSection with
' ObjectFormat.EnableSuppress. A report class declares its objects in its constructor.
Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ObjectFormat
        Public Property EnableSuppress As Boolean
    End Class

    Public MustInherit Class ReportObject
        Public Property Name As String
        Public ReadOnly Property ObjectFormat As New ObjectFormat
    End Class

    ''' <summary>A text box of the design; its Text is shown on the report unless suppressed.</summary>
    Public Class TextObject
        Inherits ReportObject
        Public Property Text As String = ""
    End Class

    ''' <summary>A database field of the design; its column is shown with the data rows.</summary>
    Public Class FieldObject
        Inherits ReportObject
    End Class

    ''' <summary>A section of the design (report header, details, ...).</summary>
    Public Class AreaSection
        Inherits ReportObject
    End Class

    ''' <summary>The report's objects, looked up by name.</summary>
    Public Class ReportObjects
        Inherits System.Collections.ObjectModel.KeyedCollection(Of String, ReportObject)

        Protected Overrides Function GetKeyForItem(item As ReportObject) As String
            Return item.Name
        End Function
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property ReportObjects As New ReportObjects
    End Class

End Namespace
