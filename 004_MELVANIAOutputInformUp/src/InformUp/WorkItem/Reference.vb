' Declares the delegate types for handlers of completed asynchronous add-work-item and file-upload
' web service calls; Option Strict Off allows implicit narrowing conversions and late binding in
' this file.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace InformUp.WorkItem

	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>
	Public Delegate Sub AddWorkItemCompletedEventHandler(ByVal sender As Object, ByVal e As AddWorkItemCompletedEventArgs)

	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>
	Public Delegate Sub UploadFileCompletedEventHandler(ByVal sender As Object, ByVal e As UploadFileCompletedEventArgs)

End Namespace
