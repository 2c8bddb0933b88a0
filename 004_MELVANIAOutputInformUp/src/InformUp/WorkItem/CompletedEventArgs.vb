Imports System.ComponentModel

Namespace InformUp.WorkItem

	''' <summary>
	''' Event data of AddWorkItemCompletedEventHandler.
	''' </summary>
	Public Class AddWorkItemCompletedEventArgs
		Inherits AsyncCompletedEventArgs

		''' <summary>
		''' The three values go straight to AsyncCompletedEventArgs, which exposes them as Error,
		''' Cancelled and UserState. Error is Nothing when the call succeeded.
		''' </summary>
		Public Sub New(ByVal [error] As Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New([error], cancelled, userState)
		End Sub

	End Class

	''' <summary>
	''' Event data of UploadFileCompletedEventHandler.
	''' </summary>
	Public Class UploadFileCompletedEventArgs
		Inherits AsyncCompletedEventArgs

		''' <summary>
		''' Same shape as the work-item args. UserState hands the caller's token back to the handler
		''' unchanged.
		''' </summary>
		Public Sub New(ByVal [error] As Exception, ByVal cancelled As Boolean, ByVal userState As Object)
			MyBase.New([error], cancelled, userState)
		End Sub

	End Class

End Namespace
