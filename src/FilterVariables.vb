''' <summary>
''' Shared settings holding one process-wide copy of a flag, plus remove and keep criteria, each
''' kept both as a list and as a string.
''' </summary>
Class FilterVariables
    Friend Shared FilterApply As Boolean = False

    ''' <summary>
    ''' Lists start empty, not Nothing, so they can be added to or looped over at once, and they
    ''' keep their entries until cleared.
    ''' </summary>
    Friend Shared rem_startwith As New List(Of String)
    Friend Shared rem_endwith As New List(Of String)
    Friend Shared rem_stringwithin As New List(Of String)
    Friend Shared rem_digitcounts As New List(Of String)

    Friend Shared keep_startwith As New List(Of String)
    Friend Shared keep_endwith As New List(Of String)
    Friend Shared keep_stringwithin As New List(Of String)
    Friend Shared keep_digitcounts As New List(Of String)

    ''' <summary>
    ''' Strings start empty rather than Nothing.
    ''' </summary>
    Friend Shared rem_istartwith As String = ""
    Friend Shared rem_iendwith As String = ""
    Friend Shared rem_istringwithin As String = ""
    Friend Shared rem_idigitcounts As String = ""

    Friend Shared keep_istartwith As String = ""
    Friend Shared keep_iendwith As String = ""
    Friend Shared keep_istringwithin As String = ""
    Friend Shared keep_idigitcounts As String = ""

End Class
