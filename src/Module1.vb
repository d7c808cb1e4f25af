' Keeps a shared list of open forms so that each form is shown once unless several instances are
' asked for. Show adds a new form to the list and hooks its Closed event, whose handler removes
' the form again, and CloseAll closes every listed form.
Imports System.Collections

Module Module1
    Public Class MyForms

        Private Shared formsCollection As New ArrayList

        ''' <summary>
        ''' Compares by Name only, so any tracked form with that name counts, whichever instance it
        ''' is.
        ''' </summary>
        Public Shared ReadOnly Property IsFormLoaded(ByVal name As String) As Boolean
            Get
                For Each f As Form In formsCollection
                    If f.Name = name Then Return True
                Next
                Return False
            End Get
        End Property

        Public Shared Overloads Sub Show(ByVal frm As Form)
            Show(frm, False, Nothing)
        End Sub

        Public Shared Overloads Sub Show(ByVal frm As Form, ByVal allowMulti As Boolean)
            Show(frm, allowMulti, Nothing)
        End Sub

        Public Shared Overloads Sub Show(ByVal frm As Form, ByVal allowMulti As Boolean, ByVal owner As Form)
            Dim found As Boolean = False
            ' A form already in the list is just shown again. A new form whose Name matches a
            ' tracked one is disposed unshown when allowMulti is False, and the tracked form is
            ' left as it is.
            For Each f As Form In formsCollection
                If frm Is f Then
                    found = True
                    Exit For
                ElseIf Not allowMulti AndAlso frm.Name = f.Name AndAlso Not formsCollection.Contains(frm) Then
                    frm.Dispose()
                    Exit Sub
                End If
            Next
            If Not found Then
                formsCollection.Add(frm)
                AddHandler frm.Closed, AddressOf Closed
                If Not owner Is Nothing Then
                    owner.AddOwnedForm(frm)
                End If
            End If
            frm.Show()
        End Sub

        Private Shared Sub Closed(ByVal sender As Object, ByVal e As EventArgs)
            formsCollection.Remove(sender)
        End Sub

        Public Shared Sub CloseAll()
            ' Close raises Closed, whose handler removes the form from formsCollection, so the
            ' loop walks a copy to avoid changing the list it enumerates.
            Dim coll As ArrayList = formsCollection.Clone
            For Each f As Form In coll
                f.Close()
            Next
        End Sub

    End Class

End Module
