Imports MELVANIA.Output.InformUp
Imports MELVANIA.Output.InformUp.InformUp.WorkItem
Imports Xunit

Public Class HandlerTests

    <Fact>
    Public Sub WorkItemHandlerReceivesTheOutcomeOfTheCall()
        Dim received As AddWorkItemCompletedEventArgs = Nothing
        ' The lambda only stores e, so after the call received is exactly the args object that was
        ' passed to the handler.
        Dim handler As AddWorkItemCompletedEventHandler = Sub(sender, e) received = e

        handler(Me, New AddWorkItemCompletedEventArgs(Nothing, False, enumItemType.Ticket))

        Assert.Null(received.Error)
        Assert.False(received.Cancelled)
        Assert.Equal(enumItemType.Ticket, received.UserState)
    End Sub

    <Fact>
    Public Sub AnUnsetItemTypeMatchesNoNamedKind()
        Dim unset As enumItemType
        ' An enum variable that is never assigned holds 0, so this checks that no member of
        ' enumItemType has the value 0, while Bug is a defined member.
        Assert.False([Enum].IsDefined(GetType(enumItemType), unset))
        Assert.True([Enum].IsDefined(GetType(enumItemType), enumItemType.Bug))
    End Sub

End Class
