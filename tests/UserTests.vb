''' <summary>
''' Checks that users, their branches, authorities, menus, messages and control texts read each
''' listed column into its property through AssertReads. Camel-case property names such as userID
''' are found by the case-ignoring property lookup.
''' </summary>
Public Class UserTests
    <Fact>
    Public Sub UsersRightsMenusAndMessagesReadTheirRows()
        AssertReads(Of UserEntity)(FieldName.Keyword, "userID", FieldName.UserName, "userName",
            FieldName.Password, "passWord")
        AssertReads(Of User_BranchEntity)(FieldName.Keyword, "UserID", FieldName.KeyID, "BranchID",
            FieldName.IsPrimary, "IsPrimary")
        AssertReads(Of AuthoritiesEntity)(DB_TB_Authorities.SF_userID, "userID",
            DB_TB_Authorities.SF_itemID, "itemID", DB_TB_Authorities.SF_status, "status",
            DB_TB_Authorities.SF_rightValue, "rightValue")
        ' Action_Value is column 9. If actionValue is an Object property, AssertReads gives it an
        ' Integer column, so it expects 10 and 110.
        AssertReads(Of MenuEntity)("Item_ID", "itemID", "Parent_ID", "parentID", "Form_ID", "formID",
            "Prompt", "prompt", "Prompt2", "prompt2", "Picture", "picture", "Command", "command", "Type", "type",
            "Order_Display", "orderDisplay", "Action_Value", "actionValue", "Limit", "Limit")
        ' MessageEntity and MessageTextEntity take the same five pairs, each in a separate table.
        AssertReads(Of MessageEntity)("MessageID", "MessageID", "vn_Text", "VnText", "vn_Caption", "VnCaption",
            "en_Text", "EnText", "en_Caption", "EnCaption")
        AssertReads(Of MessageTextEntity)("MessageID", "MessageID", "vn_Text", "VnText", "vn_Caption", "VnCaption",
            "en_Text", "EnText", "en_Caption", "EnCaption")
        AssertReads(Of ControlTextEntity)("name", "Name", "vnText", "VnText", "enText", "EnText", "file1", "File1",
            "file2", "File2")
    End Sub
End Class
