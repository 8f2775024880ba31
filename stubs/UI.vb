' Stands in for the MicroFour.StrataFrame libraries, which can't be had here: the form, its controls and the combo's population.
Namespace UI

    Public Enum ListPopulationType
        Method
    End Enum

    Public Class ListPopulationSettings
        Public Property BusinessObjectType As String
        Public ReadOnly Property DisplayFieldNames As New List(Of String)
        Public Property DropDownFormatString As String
        Public Property FormatString As String
        Public Property MethodToExecute As String
        Public Property ValueMember As String
    End Class

End Namespace

Namespace UI.Windows.Forms

    Public Class StandardForm
        Inherits System.Windows.Forms.Form
    End Class

    Public Class Label
        Inherits System.Windows.Forms.Label
        Public Property IgnoreManageReadOnlyState As Boolean
        Public Property ParentContainer As System.Windows.Forms.Control
    End Class

    Public Class ComboBox
        Inherits System.Windows.Forms.ComboBox
        Public Property BusinessObjectEvaluated As Boolean
        Public Property ParentContainer As System.Windows.Forms.Control
        Public Property PopulationDataSourceSettings As ListPopulationSettings
        Public Property PopulationType As ListPopulationType

        ' Mono moves a cleared pick back to the bound list's current row; .NET, with FormattingEnabled, keeps it cleared.
        Private _clearing As Boolean

        Public Overrides Property SelectedIndex As Integer
            Get
                Return MyBase.SelectedIndex
            End Get
            Set(ByVal value As Integer)
                _clearing = value = -1
                MyBase.SelectedIndex = value
                _clearing = False
            End Set
        End Property

        Protected Overrides ReadOnly Property AllowSelection As Boolean
            Get
                Return Not _clearing
            End Get
        End Property

        ' Once made at run time, the combo lists the rows that the business object's method fills, one item a row.
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Dim settings As ListPopulationSettings = PopulationDataSourceSettings
            Dim boType As Type = AppDomain.CurrentDomain.GetAssemblies().Select(Function(a) a.GetType(settings.BusinessObjectType)).First(Function(t) t IsNot Nothing)
            Using bo As Business.BusinessLayer = CType(Activator.CreateInstance(boType), Business.BusinessLayer)
                boType.GetMethod(settings.MethodToExecute.Split(";"c)(0)).Invoke(bo, Nothing)
                DisplayMember = "Key"
                ValueMember = "Value"
                DataSource = (From row As DataRow In bo.CurrentDataTable.Rows
                              Select New KeyValuePair(Of String, Object)(String.Format(settings.FormatString, settings.DisplayFieldNames.Select(Function(name) row(name)).ToArray()), row(settings.ValueMember))).ToList()
            End Using
        End Sub
    End Class

End Namespace
