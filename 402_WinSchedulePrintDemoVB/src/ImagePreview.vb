''' <summary>
''' Declares ten named values, numbered 0 to 9 in declaration order since none is assigned.
''' </summary>
Friend Enum ImagePreview
	CalendarDetails
	Daily1Page
	Daily2Pages
	Memo
	Monthly1Page
	Monthly2Pages
	TriFold
	Weekly1Page
	Weekly2Pages
	Yearly
End Enum
