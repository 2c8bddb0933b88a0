''' <summary>
''' Numbers work item kinds 1 through 5, so the default value 0 matches no member.
''' </summary>
Public Enum enumItemType As Integer
	[Bug] = 1
	[Requirement] = 2
	[Test] = 3
	[Ticket] = 4
	[Task] = 5
End Enum
