Option Explicit On
Imports System.IO
Imports System.Xml

Module Menus


    Friend WithEvents mnuTreeMenu As ContextMenu
    Friend WithEvents mnuAddNew As MenuItem
    Friend WithEvents mnuDelete As MenuItem
    Friend WithEvents mnuRename As MenuItem
    Friend WithEvents mnuTransfer As MenuItem
    Friend WithEvents mnuSeperator As MenuItem


    ''' <summary>
    ''' Creates a fresh instance of each menu item. Because the fields are declared WithEvents,
    ''' assigning them here attaches the Handles-clause click subs below, so this must run before
    ''' any item can respond. Each item is owner-drawn, and its image comes from MainForm.MenuImage1
    ''' under a string key.
    ''' </summary>
    Public Sub BuildMenuButtons()

        mnuTreeMenu = New ContextMenu

        mnuAddNew = New MenuItem
        mnuAddNew.Index = 1
        StartUp.MainForm.MenuImage1.SetMenuImage(mnuAddNew, "12")
        mnuAddNew.OwnerDraw = True
        mnuAddNew.Text = "Add New Object"

        mnuDelete = New MenuItem
        mnuDelete.Index = 1
        StartUp.MainForm.MenuImage1.SetMenuImage(mnuDelete, "13")
        mnuDelete.OwnerDraw = True
        mnuDelete.Text = "Delete Object"

        mnuRename = New MenuItem
        mnuRename.Index = 2
        StartUp.MainForm.MenuImage1.SetMenuImage(mnuRename, "14")
        mnuRename.OwnerDraw = True
        mnuRename.Text = "Rename Object"

        mnuTransfer = New MenuItem
        mnuTransfer.Index = 3
        StartUp.MainForm.MenuImage1.SetMenuImage(mnuTransfer, "15")
        mnuTransfer.OwnerDraw = True
        mnuTransfer.Text = "Transfer Object"

        mnuSeperator = New MenuItem
        mnuSeperator.Index = 1
        ' The separator gets no image and is marked by the text "-".
        StartUp.MainForm.MenuImage1.SetMenuImage(mnuSeperator, Nothing)
        mnuSeperator.OwnerDraw = True
        mnuSeperator.Text = "-"

    End Sub


    ''' <summary>
    ''' Reads the selected tree node's text up to its first "(" and trims it to get the category.
    ''' For example, "Servers (3)" becomes "Servers", which sets AddFormPreSetIndex to 5 before
    ''' AddItemForm is shown modally. A name that matches no case does nothing.
    ''' </summary>
    Public Sub mnuAddNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAddNew.Click

        Dim Stringer As String = ""
        Dim pos As Integer
        Stringer = StartUp.MainForm.ExplorerTree.SelectedNode.Text
        pos = InStr(Stringer, "(")
        Stringer = Trim(Left(Stringer, pos - 1))

        Select Case Stringer

            Case "Email Accounts"
                StartUp.MainForm.AddFormPreSetIndex = 1
                StartUp.AddItemForm.ShowDialog()

            Case "Network Accounts"
                StartUp.MainForm.AddFormPreSetIndex = 2
                StartUp.AddItemForm.ShowDialog()

            Case "Web Site Accounts"
                StartUp.MainForm.AddFormPreSetIndex = 3
                StartUp.AddItemForm.ShowDialog()

            Case "Windows Accounts"
                StartUp.MainForm.AddFormPreSetIndex = 4
                StartUp.AddItemForm.ShowDialog()

            Case "Servers"
                StartUp.MainForm.AddFormPreSetIndex = 5
                StartUp.AddItemForm.ShowDialog()

            Case "Workstations"
                StartUp.MainForm.AddFormPreSetIndex = 6
                StartUp.AddItemForm.ShowDialog()

            Case "Remote Systems"
                StartUp.MainForm.AddFormPreSetIndex = 7
                StartUp.AddItemForm.ShowDialog()

            Case "SQL Server Database"
                StartUp.MainForm.AddFormPreSetIndex = 8
                StartUp.AddItemForm.ShowDialog()

            Case "Access Database"
                StartUp.MainForm.AddFormPreSetIndex = 9
                StartUp.AddItemForm.ShowDialog()

        End Select

    End Sub
    ''' <summary>
    ''' The selected node is the item to delete, and its parent node names the category. The
    ''' category is stripped at "(" the same way as in mnuAddNew_Click, then mapped to a group and
    ''' subgroup position in the XML, e.g. "Workstations" becomes (1, 1).
    ''' </summary>
    Public Sub mnuDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDelete.Click

        Dim Stringer As String = ""
        Dim StringerSearch As String = ""
        Dim pos As Integer
        Stringer = StartUp.MainForm.ExplorerTree.SelectedNode.Text
        StringerSearch = StartUp.MainForm.ExplorerTree.SelectedNode.Parent.Text
        pos = InStr(StringerSearch, "(")
        StringerSearch = Trim(Left(StringerSearch, pos - 1))

        Select Case StringerSearch

            Case "Email Accounts"
                DoDelete(Stringer, 0, 0)

            Case "Network Accounts"
                DoDelete(Stringer, 0, 1)

            Case "Web Site Accounts"
                DoDelete(Stringer, 0, 2)

            Case "Windows Accounts"
                DoDelete(Stringer, 0, 3)

            Case "Servers"
                DoDelete(Stringer, 1, 0)

            Case "Workstations"
                DoDelete(Stringer, 1, 1)

            Case "Remote Systems"
                DoDelete(Stringer, 1, 2)

            Case "SQL Server Database"
                DoDelete(Stringer, 2, 0)

            Case "Access Database"
                DoDelete(Stringer, 2, 1)

        End Select


    End Sub

    ''' <summary>
    ''' Header is the item's name. ChildNode1 and ChildNode2 pick the group and subgroup under the
    ''' document's second child's second child. Only the first child whose first attribute equals
    ''' Header is removed.
    ''' </summary>
    Public Sub DoDelete(ByVal Header As String, ByVal ChildNode1 As Integer, ByVal ChildNode2 As Integer)

        Dim mXmlDoc As XmlDocument
        Dim mNode As XmlNode
        Dim mArray As Integer
        Dim mHeader As String = Header
        Dim NodeCount As Integer
        Dim FileName As String
        Dim sr As StreamReader
        Dim sw As StreamWriter

        ' Answering No leaves before the file is opened.
        If MsgBox("Are you sure you want to delete " & Header, MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        FileName = Application.StartupPath & "\Secure.enc"

        sr = New StreamReader(FileName)
        mXmlDoc = New XmlDocument()
        ' The whole file is read and the reader is closed before any write, because the writer
        ' below opens the same path.
        mXmlDoc.LoadXml(Decrypt(sr.ReadToEnd, ""))
        sr.Close()

        mArray = 0

        ' The count is taken once. The loop ends right after a removal, so the shifted indexes are
        ' never used.
        NodeCount = mXmlDoc.ChildNodes(1).ChildNodes(1).ChildNodes(ChildNode1).ChildNodes(ChildNode2).ChildNodes.Count
        While mArray < NodeCount

            ' Each subgroup child must have at least one attribute, and its first attribute holds
            ' the name shown in the tree.
            If mXmlDoc.ChildNodes(1).ChildNodes(1).ChildNodes(ChildNode1).ChildNodes(ChildNode2).ChildNodes.Item(mArray).Attributes.Item(0).Value = mHeader Then

                mNode = mXmlDoc.ChildNodes(1).ChildNodes(1).ChildNodes(ChildNode1).ChildNodes(ChildNode2)
                mNode.RemoveChild(mNode.ChildNodes.Item(mArray))
                ' This StreamWriter replaces the file's contents with the re-encrypted document,
                ' keeping every other entry.
                sw = New StreamWriter(FileName)
                sw.Write(Encrypt(mXmlDoc.InnerXml, ""))
                sw.Flush()
                sw.Close()

                ' Rebuilds the tree from the saved file so the deleted entry disappears.
                StartUp.MainForm.LoadTree()

                Exit Sub
            End If
            mArray = mArray + 1
        End While

        ' Reached only when no name matched. The file is left unchanged, but the tree is still
        ' reloaded.
        StartUp.MainForm.LoadTree()

    End Sub

    ''' <summary>
    ''' Renaming is handled entirely by ReNameForm, which is shown modally.
    ''' </summary>
    Public Sub mnuRename_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRename.Click

        StartUp.ReNameForm.ShowDialog()

    End Sub

    ''' <summary>
    ''' Transfers are handled entirely by TransferForm, which is shown modally.
    ''' </summary>
    Public Sub mnuTransfer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTransfer.Click

        StartUp.TransferForm.ShowDialog()

    End Sub

End Module
