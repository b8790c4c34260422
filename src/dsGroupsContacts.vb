' Extends the partial table classes of a typed dataset, attaching row-changing handlers to two of
' its tables.
Partial Class dsGroupsContacts
    Partial Class tbGroupsDataTable

    End Class

    Partial Class tbContactsDataTable

    End Class

    Partial Class trGroupMembersTempDataTable

        ''' <summary>
        ''' Raised before each trGroupMembersTemp row change; the empty body leaves the change
        ''' unaltered.
        ''' </summary>
        Private Sub trGroupMembersTempDataTable_trGroupMembersTempRowChanging(ByVal sender As System.Object, ByVal e As trGroupMembersTempRowChangeEvent) Handles Me.trGroupMembersTempRowChanging

        End Sub

    End Class

    Partial Class tbInternalContactsDataTable

        ''' <summary>
        ''' Likewise raised before each tbInternalContacts row change, accepting it as is.
        ''' </summary>
        Private Sub tbInternalContactsDataTable_tbInternalContactsRowChanging(ByVal sender As System.Object, ByVal e As tbInternalContactsRowChangeEvent) Handles Me.tbInternalContactsRowChanging

        End Sub

    End Class

End Class
