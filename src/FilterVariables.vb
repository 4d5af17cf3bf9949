''' <summary>
''' The phone filter dialog's state: which action it chose, the texts it shows in its boxes, and the
''' keep and remove rules.
''' </summary>
Public Module FilterVariables
    Public FilterApply As Boolean = False
    Public FilterRemove As Boolean = False

    Public rem_istartwith As String = ""
    Public rem_iendwith As String = ""
    Public rem_istringwithin As String = ""
    Public rem_idigitcounts As String = ""
    Public keep_istartwith As String = ""
    Public keep_iendwith As String = ""
    Public keep_istringwithin As String = ""
    Public keep_idigitcounts As String = ""

    Public rem_startwith As New List(Of String)
    Public rem_endwith As New List(Of String)
    Public rem_stringwithin As New List(Of String)
    Public rem_digitcounts As New List(Of Integer)
    Public keep_startwith As New List(Of String)
    Public keep_endwith As New List(Of String)
    Public keep_stringwithin As New List(Of String)
    Public keep_digitcounts As New List(Of Integer)
End Module
