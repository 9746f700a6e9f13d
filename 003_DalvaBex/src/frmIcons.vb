''' <summary>
''' Holds the image lists the lists, tabs and buttons take their icons from. The images are blank
''' placeholders under the keys the code looks up, and each list has at least as many images as
''' the highest index the code uses.
''' </summary>
Public Class frmIcons

    Public Sub New()
        InitializeComponent()
        AddBlankImages(img16x16, 36, "Action", "Add", "AddItem", "Alarm", "AttachOff", "AttachOn", "Available", "btnDelete", _
                      "CalChk", "Contact", "Delete", "DeleteItem", "FilterOff", "FilterOn", "LockOff", _
                      "LockOn", "Luner2", "Mail", "MemoOff", "MemoOn", "NotAvailable", "Project", "Repeat", _
                      "Web")
        AddBlankImages(Img16x16Tab, 0, "ActionOff", "ActionOn", "AttachOff", "AttachOn", "ChkListOff", "ChkListOn", "ContOff", _
                      "ContOn", "InboxOff", "InboxOn", "MemoOff", "MemoOn")
        AddBlankImages(imgForList, 36, "Action", "ActionR", "ActionT", "ActionTR", "ActionWait", "ActionWaitR", "Attach", _
                      "Blank", "CalMemo", "ChkList", "Complete", "Contact", "ContPhoto", "ContSDay", "Inbox", _
                      "Journal", "LockOn", "Note", "Progress", "Project", "refNote", "SDay", "SM", "SMChk", _
                      "Status", "Stop", "Tel", "TelR", "Waiting", "WaitLink", "WaitLinkR")
        AddBlankImages(EditerIcons, 0, "Bold", "Bullet", "Clock", "Copy", "Cut", "Font", "FontBackColor", "FontColor", _
                      "Italic", "MidleLine", "Paste", "RemoveStyle", "UnderLine")
    End Sub

    Private Shared Sub AddBlankImages(ByVal List As ImageList, ByVal Count As Integer, ByVal ParamArray Keys() As String)
        For i As Integer = 0 To Math.Max(Count, Keys.Length) - 1
            List.Images.Add(If(i < Keys.Length, Keys(i), ""), New Bitmap(16, 16))
        Next
    End Sub

End Class
