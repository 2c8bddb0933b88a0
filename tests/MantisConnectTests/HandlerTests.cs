/*
 * Checks that a handler for mc_issue_add receives the event arguments unchanged, with the error,
 * cancelled flag and user state all readable through the base properties.
 */
using System;
using MELVANIA.Output.MantisBT.Mantis.MantisConnect;
using Xunit;

public class HandlerTests
{
    [Fact]
    public void CompletionHandlerReceivesTheOutcomeOfTheCall()
    {
        mc_issue_addCompletedEventArgs received = null;
        mc_issue_addCompletedEventHandler handler = (sender, e) => received = e;
        var error = new InvalidOperationException("refused");

        handler(this, new mc_issue_addCompletedEventArgs(error, true, "issue 7"));

        Assert.Same(error, received.Error);
        Assert.True(received.Cancelled);
        Assert.Equal("issue 7", received.UserState);
    }
}
