''' <summary>
''' Builds a two-level help tree from fixed question-and-answer entries and shows an entry's text
''' when one of its child nodes is selected. On load, Setup_FAQ fills the topic and entry arrays,
''' then Show_FAQ adds one top node per topic with its matching entries as children. Both arrays are
''' read from index 1, so slot 0 stays empty. The selection handler finds an entry by matching the
''' parent topic text and the node text, so the tree and the arrays must stay in step.
''' </summary>
Public Class frm_FAQ
    Private Structure strucFAQ
        Dim Name As String
        Dim Text As String
        Dim Topic As String
    End Structure


    ''' <summary>
    ''' Entries start at index 1, and index 0 is a blank slot left by ReDim FAQ(0).
    ''' </summary>
    Private FAQ() As strucFAQ
    Private FAQ_Topic() As String

    Private Sub frm_FAQ_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setup must run first, because Show_FAQ calls GetUpperBound on both arrays and they are
        ' Nothing until they are sized.
        Setup_FAQ()

        Show_FAQ()
    End Sub
    Private Sub Show_FAQ()
        Dim i As Integer
        Dim j As Integer
        Dim Top_Node As TreeNode
        tvList.Nodes.Clear()

        ' Both loops start at 1 because slot 0 of each array is never filled.
        For i = 1 To FAQ_Topic.GetUpperBound(0)
            Top_Node = New TreeNode(FAQ_Topic(i))
            For j = 1 To FAQ.GetUpperBound(0)
                ' Grouping is by exact string equality, so an entry whose Topic matches no topic
                ' string never appears in the tree.
                If FAQ(j).Topic = FAQ_Topic(i) Then
                    Top_Node.Nodes.Add(FAQ(j).Name)

                End If


            Next
            tvList.Nodes.Add(Top_Node)

        Next


    End Sub
    Private Sub Setup_FAQ()
        Dim t As strucFAQ

        ReDim FAQ_Topic(2)
        FAQ_Topic(1) = "Not getting pages/calls"
        FAQ_Topic(2) = "Black Berry Help"

        ' Sizing to one element leaves slot 0 empty, so the first add lands at index 1.
        ReDim FAQ(0)
        t.Topic = FAQ_Topic(1)
        t.Name = "One Person"
        t.Text = "If only your black berry is not getting pages." & vbCrLf & vbCrLf & "  Try taking the battery out and putting it back in, if this does not solve the problem you will have to call your phone's tech support." & vbCrLf & vbCrLf & "  The system will not stop sending calls to a single person, one of the following has happened:" & vbCrLf & "A) Your black berry has messed up and might need a reset." & vbCrLf & "B) Your manager deleted/changed your device email from personnel." & vbCrLf & "C) Your service provider is down."
        Setup_FAQ_AddNew(t)

        t.Topic = FAQ_Topic(2)
        t.Name = "Got a new device"
        t.Text = "If you received a new device, moved your sim card over and not getting emails you will have to do the following." & vbCrLf & vbCrLf & "-Make sure you know what your device email and phone number is.  You can get your phone number off the phone by dialing #686#." & vbCrLf & vbCrLf & "-Goto https://my.t-mobile.com and Login" & vbCrLf & vbCrLf & "-When you get to the main page look for a Email link which might be under Messaging." & vbCrLf & vbCrLf & "-After clicking on Email sometimes they will prompt you if you want to accept the new phones Pin.  To make sure you are using the right pin goto the gray wrench on your blackberry and scroll down to status.  Pin will be listed 2nd to the last." & vbCrLf & vbCrLf & "-IF it does not ask you to change to a new handheld after clicking on Email you will have to click the link Change Handheld." & vbCrLf & vbCrLf & "-Fill in both your Pin and your IMEI which are found under Status in your gray wrench and you should be back working."
        Setup_FAQ_AddNew(t)

        t.Topic = FAQ_Topic(2)
        t.Name = "Find a Phone's Number"
        t.Text = "You can get your phone number off the phone by dialing #686#."
        Setup_FAQ_AddNew(t)

        t.Topic = FAQ_Topic(2)
        t.Name = "Find a Phone's Email"
        t.Text = "Send an email from the black berry itself to your email and check the address from sender."
        Setup_FAQ_AddNew(t)

    End Sub
    Private Sub Setup_FAQ_AddNew(ByRef tFAQ As strucFAQ)
        ' Grows the array by one and writes to the new last slot, so the first call moves the
        ' upper bound from 0 to 1.
        ReDim Preserve FAQ(FAQ.GetUpperBound(0) + 1)
        FAQ(FAQ.GetUpperBound(0)) = tFAQ
    End Sub

    Private Sub tvList_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvList.AfterSelect
        Dim i As Integer

        If tvList.SelectedNode.IsSelected = True Then
            ' Level 0 nodes are topics with no entry text, and only their children map to an
            ' entry.
            If tvList.SelectedNode.Level <> 0 Then 'This is data we can show.
                For i = 1 To FAQ.GetUpperBound(0)
                    ' Matching on both topic and name lets the same entry name sit under different
                    ' topics, and the first match wins.
                    If FAQ(i).Topic = tvList.SelectedNode.Parent.Text And FAQ(i).Name = tvList.SelectedNode.Text Then
                        txtFAQ.Text = FAQ(i).Text
                        txtSelected.Text = FAQ(i).Name


                        Exit Sub '---------------------- GET OUT!!
                    End If
                Next

            End If
        End If
    End Sub
End Class
