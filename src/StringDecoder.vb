' Stand-in for App.StringDecoder, which is not part of these sources. The program hides its own
' strings (SQL, texts, URLs, keys) behind these members; they are deliberately not decoded here,
' and each member returns only its own name.
Namespace App
    ''' <summary>
    ''' Calls go straight to the class, such as StringDecoder.ConnectionFailed(), because every
    ''' member is Shared. NotInheritable blocks any derived type. The class has no fields and no
    ''' state, so the order of calls does not matter, and calls from several threads need no
    ''' locking. No constructor is declared, so Visual Basic supplies a public parameterless one,
    ''' but an instance has nothing of its own to use.
    ''' </summary>
    Public NotInheritable Class StringDecoder
        ''' <summary>
        ''' The result is fixed when the code is compiled: "ConnectionFailed", 16 characters. Inside
        ''' a Visual Basic Function, the function's own name can stand for the hidden return-value
        ''' local. Whether NameOf binds to that local or to the method, it yields only the
        ''' identifier text, so nothing is called and no recursion happens. If the method is renamed
        ''' through a refactoring tool, the NameOf argument changes too, so the returned text always
        ''' follows the current name.
        ''' </summary>
        Public Shared Function ConnectionFailed() As String
            ' Every return in the class has this shape. NameOf produces a constant string literal,
            ' and .NET interns literals, so two calls to the same member return the same string
            ' instance. String.ReferenceEquals on those two results is True as well as
            ' String.Equals.
            Return NameOf(ConnectionFailed)
        End Function
        ''' <summary>
        ''' This returns "ConnectionSaved", 15 characters. It differs from ConnectionFailed's result
        ''' after the tenth character, so an ordinal comparison between the two is False.
        ''' </summary>
        Public Shared Function ConnectionSaved() As String
            Return NameOf(ConnectionSaved)
        End Function
        ''' <summary>
        ''' This returns "CopyOption1Text", 15 characters. In this family the number sits between
        ''' "CopyOption" and the suffix, not at the end. Code that builds or parses these names by
        ''' position must therefore look for the digit at index 10.
        ''' </summary>
        Public Shared Function CopyOption1Text() As String
            Return NameOf(CopyOption1Text)
        End Function
        ''' <summary>
        ''' This returns "CopyOption1Value", 16 characters, one longer than the matching Text
        ''' result. Seven CopyOption…Text functions are declared, numbered 1 to 7, along with six
        ''' CopyOption…Value functions numbered 1, 2, 4, 5, 6 and 7.
        ''' </summary>
        Public Shared Function CopyOption1Value() As String
            Return NameOf(CopyOption1Value)
        End Function
        Public Shared Function CopyOption2Text() As String
            Return NameOf(CopyOption2Text)
        End Function
        Public Shared Function CopyOption2Value() As String
            Return NameOf(CopyOption2Value)
        End Function
        ''' <summary>
        ''' Number 3 is the only CopyOption number here that has a Text function and no Value
        ''' function. Code that takes the CopyOption members as Text and Value pairs gets six pairs
        ''' plus this single text.
        ''' </summary>
        Public Shared Function CopyOption3Text() As String
            Return NameOf(CopyOption3Text)
        End Function
        Public Shared Function CopyOption4Text() As String
            Return NameOf(CopyOption4Text)
        End Function
        Public Shared Function CopyOption4Value() As String
            Return NameOf(CopyOption4Value)
        End Function
        Public Shared Function CopyOption5Text() As String
            Return NameOf(CopyOption5Text)
        End Function
        Public Shared Function CopyOption5Value() As String
            Return NameOf(CopyOption5Value)
        End Function
        Public Shared Function CopyOption6Text() As String
            Return NameOf(CopyOption6Text)
        End Function
        Public Shared Function CopyOption6Value() As String
            Return NameOf(CopyOption6Value)
        End Function
        Public Shared Function CopyOption7Text() As String
            Return NameOf(CopyOption7Text)
        End Function
        Public Shared Function CopyOption7Value() As String
            Return NameOf(CopyOption7Value)
        End Function
        ''' <summary>
        ''' This returns "CopyOptionsColumn1", 18 characters. It spells "Options" with an s, unlike
        ''' the CopyOption…Text and CopyOption…Value members. Any string comparison against this
        ''' result must use that exact spelling.
        ''' </summary>
        Public Shared Function CopyOptionsColumn1() As String
            Return NameOf(CopyOptionsColumn1)
        End Function
        ''' <summary>
        ''' This returns "CopyOptionsColumn2". It is identical to Column1's result except for the
        ''' last character, so a StartsWith check on the shared 17-character prefix matches both.
        ''' </summary>
        Public Shared Function CopyOptionsColumn2() As String
            Return NameOf(CopyOptionsColumn2)
        End Function
        Public Shared Function CopyRightsError() As String
            Return NameOf(CopyRightsError)
        End Function
        ''' <summary>
        ''' This returns "DatabaseUnavailable", 19 characters, with no spaces or punctuation.
        ''' </summary>
        Public Shared Function DatabaseUnavailable() As String
            Return NameOf(DatabaseUnavailable)
        End Function
        ''' <summary>
        ''' This returns "DescriptiveLevelsQuery": 11 + 6 + 5 = 22 characters, with no whitespace.
        ''' If it is joined with another result by &amp;, the two texts run together with nothing
        ''' between them.
        ''' </summary>
        Public Shared Function DescriptiveLevelsQuery() As String
            Return NameOf(DescriptiveLevelsQuery)
        End Function
        ''' <summary>
        ''' This returns "DeselectAllText", 15 characters. SelectAllText returns "SelectAllText", 13
        ''' characters. An ordinal Contains test finds SelectAllText's result inside this one only
        ''' under a case-insensitive comparison, because the capital S becomes a small s here.
        ''' </summary>
        Public Shared Function DeselectAllText() As String
            Return NameOf(DeselectAllText)
        End Function
        ''' <summary>
        ''' This returns "EmptyString", 11 characters, so its Length is never 0.
        ''' String.IsNullOrEmpty on the result is False, and the result is not equal to
        ''' String.Empty.
        ''' </summary>
        Public Shared Function EmptyString() As String
            Return NameOf(EmptyString)
        End Function
        ''' <summary>
        ''' This returns "EmptyText", 9 characters. It is not equal to EmptyString's result; the two
        ''' share only the five-character prefix "Empty".
        ''' </summary>
        Public Shared Function EmptyText() As String
            Return NameOf(EmptyText)
        End Function
        ''' <summary>
        ''' This returns "FilterEnd", 9 characters. No member of the class takes arguments, so the
        ''' only way to join it to other text is at the call site.
        ''' </summary>
        Public Shared Function FilterEnd() As String
            Return NameOf(FilterEnd)
        End Function
        ''' <summary>
        ''' This returns "GetDescriptiveLevelsError", 25 characters. It contains
        ''' DescriptiveLevelsQuery's text only as far as "DescriptiveLevels", not in full.
        ''' </summary>
        Public Shared Function GetDescriptiveLevelsError() As String
            Return NameOf(GetDescriptiveLevelsError)
        End Function
        ''' <summary>
        ''' This returns "GetLevelValuesError". It and GetDescriptiveLevelsError both start with
        ''' "Get" and end with "Error", so matching by prefix and suffix alone cannot tell them
        ''' apart.
        ''' </summary>
        Public Shared Function GetLevelValuesError() As String
            Return NameOf(GetLevelValuesError)
        End Function
        Public Shared Function GetPermissionsError() As String
            Return NameOf(GetPermissionsError)
        End Function
        ''' <summary>
        ''' This returns the seven-character text "HelpUrl", which has no scheme and no "://".
        ''' Creating a System.Uri from it with UriKind.Absolute throws UriFormatException, while
        ''' UriKind.Relative accepts it.
        ''' </summary>
        Public Shared Function HelpUrl() As String
            Return NameOf(HelpUrl)
        End Function
        ''' <summary>
        ''' This returns "HighestPermissionColumn", 23 characters. HighestPermissionHeader's result
        ''' has the same length and the same first 17 characters.
        ''' </summary>
        Public Shared Function HighestPermissionColumn() As String
            Return NameOf(HighestPermissionColumn)
        End Function
        Public Shared Function HighestPermissionHeader() As String
            Return NameOf(HighestPermissionHeader)
        End Function
        ''' <summary>
        ''' This returns "IdColumn", 8 characters. ItemIdColumn's result ends with these same 8
        ''' characters, so an EndsWith("IdColumn") test is True for both.
        ''' </summary>
        Public Shared Function IdColumn() As String
            Return NameOf(IdColumn)
        End Function
        Public Shared Function ItemIdColumn() As String
            Return NameOf(ItemIdColumn)
        End Function
        ''' <summary>
        ''' This returns "ItemIdParameter": 4 + 2 + 9 = 15 characters. The result has no leading
        ''' symbol of any kind, only the identifier letters.
        ''' </summary>
        Public Shared Function ItemIdParameter() As String
            Return NameOf(ItemIdParameter)
        End Function
        ''' <summary>
        ''' This returns "LevelAscendingStart", 19 characters. For example, "LevelAscendingStart"
        ''' &amp; "LevelClauseEnd" gives 19 + 14 = 33 characters, with the two names run together.
        ''' </summary>
        Public Shared Function LevelAscendingStart() As String
            Return NameOf(LevelAscendingStart)
        End Function
        ''' <summary>
        ''' This returns "LevelClauseEnd", 14 characters. It ends with "ClauseEnd", as
        ''' OrderClauseEnd and WhereClauseEnd do, so an EndsWith("ClauseEnd") check matches all
        ''' three results.
        ''' </summary>
        Public Shared Function LevelClauseEnd() As String
            Return NameOf(LevelClauseEnd)
        End Function
        ''' <summary>
        ''' This returns "LevelDescendingStart", 20 characters, one more than LevelAscendingStart
        ''' because of the extra "De".
        ''' </summary>
        Public Shared Function LevelDescendingStart() As String
            Return NameOf(LevelDescendingStart)
        End Function
        Public Shared Function LevelValueColumn() As String
            Return NameOf(LevelValueColumn)
        End Function
        Public Shared Function LevelValuesQuery() As String
            Return NameOf(LevelValuesQuery)
        End Function
        ''' <summary>
        ''' This returns "LongLevelColumn", 15 characters. ShortLevelColumn's result is 16
        ''' characters and shares the ending "LevelColumn".
        ''' </summary>
        Public Shared Function LongLevelColumn() As String
            Return NameOf(LongLevelColumn)
        End Function
        Public Shared Function LongLevelHeader() As String
            Return NameOf(LongLevelHeader)
        End Function
        ''' <summary>
        ''' This returns "MemberIdParameter": 6 + 2 + 9 = 17 characters. Like every result here, it
        ''' is fixed and cannot vary with any member or user.
        ''' </summary>
        Public Shared Function MemberIdParameter() As String
            Return NameOf(MemberIdParameter)
        End Function
        ''' <summary>
        ''' This returns "MissingConnectionData", 21 characters. It contains "Connection" at index
        ''' 7, the same word that ConnectionFailed and ConnectionSaved begin with.
        ''' </summary>
        Public Shared Function MissingConnectionData() As String
            Return NameOf(MissingConnectionData)
        End Function
        Public Shared Function NameColumn() As String
            Return NameOf(NameColumn)
        End Function
        Public Shared Function NoUserSelected() As String
            Return NameOf(NoUserSelected)
        End Function
        ''' <summary>
        ''' This returns "OrderClauseEnd", 14 characters. OrderClauseStart returns
        ''' "OrderClauseStart", 16 characters. The pair differs only after the shared prefix
        ''' "OrderClause".
        ''' </summary>
        Public Shared Function OrderClauseEnd() As String
            Return NameOf(OrderClauseEnd)
        End Function
        Public Shared Function OrderClauseStart() As String
            Return NameOf(OrderClauseStart)
        End Function
        ''' <summary>
        ''' This returns "PermissionFlagColumn1": 10 + 4 + 6 + 1 = 21 characters. Seven
        ''' PermissionFlagColumn functions are declared, numbered 1 to 7. Each result ends with its
        ''' single digit, so index 20 of the result is the number as a character.
        ''' </summary>
        Public Shared Function PermissionFlagColumn1() As String
            Return NameOf(PermissionFlagColumn1)
        End Function
        Public Shared Function PermissionFlagColumn2() As String
            Return NameOf(PermissionFlagColumn2)
        End Function
        Public Shared Function PermissionFlagColumn3() As String
            Return NameOf(PermissionFlagColumn3)
        End Function
        Public Shared Function PermissionFlagColumn4() As String
            Return NameOf(PermissionFlagColumn4)
        End Function
        Public Shared Function PermissionFlagColumn5() As String
            Return NameOf(PermissionFlagColumn5)
        End Function
        Public Shared Function PermissionFlagColumn6() As String
            Return NameOf(PermissionFlagColumn6)
        End Function
        Public Shared Function PermissionFlagColumn7() As String
            Return NameOf(PermissionFlagColumn7)
        End Function
        ''' <summary>
        ''' This returns "PermissionFlagHeader1", also 21 characters. It matches
        ''' PermissionFlagColumn1 in length and in its last digit, but differs in characters 14 to
        ''' 19. Seven PermissionFlagHeader functions are declared, numbered 1 to 7.
        ''' </summary>
        Public Shared Function PermissionFlagHeader1() As String
            Return NameOf(PermissionFlagHeader1)
        End Function
        Public Shared Function PermissionFlagHeader2() As String
            Return NameOf(PermissionFlagHeader2)
        End Function
        Public Shared Function PermissionFlagHeader3() As String
            Return NameOf(PermissionFlagHeader3)
        End Function
        Public Shared Function PermissionFlagHeader4() As String
            Return NameOf(PermissionFlagHeader4)
        End Function
        Public Shared Function PermissionFlagHeader5() As String
            Return NameOf(PermissionFlagHeader5)
        End Function
        Public Shared Function PermissionFlagHeader6() As String
            Return NameOf(PermissionFlagHeader6)
        End Function
        Public Shared Function PermissionFlagHeader7() As String
            Return NameOf(PermissionFlagHeader7)
        End Function
        ''' <summary>
        ''' This returns "PermissionIdColumn", 18 characters. PermissionIdHeader returns
        ''' "PermissionIdHeader", also 18 characters.
        ''' </summary>
        Public Shared Function PermissionIdColumn() As String
            Return NameOf(PermissionIdColumn)
        End Function
        Public Shared Function PermissionIdHeader() As String
            Return NameOf(PermissionIdHeader)
        End Function
        ''' <summary>
        ''' This returns "PermissionLevelParameter": 10 + 5 + 9 = 24 characters.
        ''' </summary>
        Public Shared Function PermissionLevelParameter() As String
            Return NameOf(PermissionLevelParameter)
        End Function
        ''' <summary>
        ''' This returns "PermissionListFirstItem", 23 characters.
        ''' </summary>
        Public Shared Function PermissionListFirstItem() As String
            Return NameOf(PermissionListFirstItem)
        End Function
        ''' <summary>
        ''' This returns "PermissionQueryEnd", 18 characters. PermissionQueryStart's result is 20
        ''' characters, and the two share "PermissionQuery".
        ''' </summary>
        Public Shared Function PermissionQueryEnd() As String
            Return NameOf(PermissionQueryEnd)
        End Function
        Public Shared Function PermissionQueryStart() As String
            Return NameOf(PermissionQueryStart)
        End Function
        ''' <summary>
        ''' This returns "ResetDone". Four functions here start with "Reset": ResetDone,
        ''' ResetFailed, ResetQuestion and ResetTitle, with results of 9, 11, 13 and 10 characters.
        ''' </summary>
        Public Shared Function ResetDone() As String
            Return NameOf(ResetDone)
        End Function
        Public Shared Function ResetFailed() As String
            Return NameOf(ResetFailed)
        End Function
        Public Shared Function ResetQuestion() As String
            Return NameOf(ResetQuestion)
        End Function
        Public Shared Function ResetTitle() As String
            Return NameOf(ResetTitle)
        End Function
        ''' <summary>
        ''' This returns "ResultColumn3", 13 characters. ResultQueryColumn3 returns
        ''' "ResultQueryColumn3", 18 characters. Both end in "Column3" but are not equal.
        ''' </summary>
        Public Shared Function ResultColumn3() As String
            Return NameOf(ResultColumn3)
        End Function
        ''' <summary>
        ''' This returns "ResultDeleteQuery", 17 characters. RoomDeleteQuery's result has the same
        ''' ending, "DeleteQuery".
        ''' </summary>
        Public Shared Function ResultDeleteQuery() As String
            Return NameOf(ResultDeleteQuery)
        End Function
        Public Shared Function ResultListError() As String
            Return NameOf(ResultListError)
        End Function
        Public Shared Function ResultListQueryEnd() As String
            Return NameOf(ResultListQueryEnd)
        End Function
        ''' <summary>
        ''' This returns "ResultListQueryStart", 20 characters. ResultListQueryEnd's result is 18
        ''' characters.
        ''' </summary>
        Public Shared Function ResultListQueryStart() As String
            Return NameOf(ResultListQueryStart)
        End Function
        Public Shared Function ResultNameFilterStart() As String
            Return NameOf(ResultNameFilterStart)
        End Function
        ''' <summary>
        ''' This returns "ResultQueryColumn1". Three ResultQueryColumn functions are declared,
        ''' numbered 1 to 3.
        ''' </summary>
        Public Shared Function ResultQueryColumn1() As String
            Return NameOf(ResultQueryColumn1)
        End Function
        Public Shared Function ResultQueryColumn2() As String
            Return NameOf(ResultQueryColumn2)
        End Function
        Public Shared Function ResultQueryColumn3() As String
            Return NameOf(ResultQueryColumn3)
        End Function
        ''' <summary>
        ''' This returns "ResultQueryForStatusOne", 23 characters. ResultQueryForStatusZero's result
        ''' is 24 characters. The two share everything up to "Status".
        ''' </summary>
        Public Shared Function ResultQueryForStatusOne() As String
            Return NameOf(ResultQueryForStatusOne)
        End Function
        Public Shared Function ResultQueryForStatusZero() As String
            Return NameOf(ResultQueryForStatusZero)
        End Function
        Public Shared Function ResultUserError() As String
            Return NameOf(ResultUserError)
        End Function
        ''' <summary>
        ''' This returns "ResultUserQuery", 15 characters. ResultUserError's result has the same
        ''' length and the same first 10 characters.
        ''' </summary>
        Public Shared Function ResultUserQuery() As String
            Return NameOf(ResultUserQuery)
        End Function
        ''' <summary>
        ''' This returns "RoomColumn10", 12 characters. The function comes before RoomColumn3
        ''' because the names are in ordinal text order, where "1" sorts before "3". Declaration
        ''' order does not change any result. Eight RoomColumn functions are declared, numbered 3 to
        ''' 10.
        ''' </summary>
        Public Shared Function RoomColumn10() As String
            Return NameOf(RoomColumn10)
        End Function
        ''' <summary>
        ''' This returns "RoomColumn3", 11 characters, one fewer than RoomColumn10. Sorting these
        ''' results as text puts "RoomColumn10" first.
        ''' </summary>
        Public Shared Function RoomColumn3() As String
            Return NameOf(RoomColumn3)
        End Function
        Public Shared Function RoomColumn4() As String
            Return NameOf(RoomColumn4)
        End Function
        Public Shared Function RoomColumn5() As String
            Return NameOf(RoomColumn5)
        End Function
        Public Shared Function RoomColumn6() As String
            Return NameOf(RoomColumn6)
        End Function
        Public Shared Function RoomColumn7() As String
            Return NameOf(RoomColumn7)
        End Function
        Public Shared Function RoomColumn8() As String
            Return NameOf(RoomColumn8)
        End Function
        Public Shared Function RoomColumn9() As String
            Return NameOf(RoomColumn9)
        End Function
        ''' <summary>
        ''' This returns "RoomDeleteQuery", 15 characters.
        ''' </summary>
        Public Shared Function RoomDeleteQuery() As String
            Return NameOf(RoomDeleteQuery)
        End Function
        ''' <summary>
        ''' This returns "RoomIdFilterEnd", 15 characters. RoomIdFilterStart's result is 17
        ''' characters.
        ''' </summary>
        Public Shared Function RoomIdFilterEnd() As String
            Return NameOf(RoomIdFilterEnd)
        End Function
        Public Shared Function RoomIdFilterStart() As String
            Return NameOf(RoomIdFilterStart)
        End Function
        Public Shared Function RoomListError() As String
            Return NameOf(RoomListError)
        End Function
        ''' <summary>
        ''' This returns "RoomListQueryEnd". RoomListQueryStart returns "RoomListQueryStart". The
        ''' two differ only after the prefix "RoomListQuery".
        ''' </summary>
        Public Shared Function RoomListQueryEnd() As String
            Return NameOf(RoomListQueryEnd)
        End Function
        Public Shared Function RoomListQueryStart() As String
            Return NameOf(RoomListQueryStart)
        End Function
        Public Shared Function RoomNameFilterStart() As String
            Return NameOf(RoomNameFilterStart)
        End Function
        ''' <summary>
        ''' This returns "RoomQueryColumn1". Ten RoomQueryColumn functions are declared, numbered 1
        ''' to 10.
        ''' </summary>
        Public Shared Function RoomQueryColumn1() As String
            Return NameOf(RoomQueryColumn1)
        End Function
        ''' <summary>
        ''' This returns "RoomQueryColumn10": 4 + 5 + 6 + 2 = 17 characters. It starts with the
        ''' whole text of RoomQueryColumn1, so StartsWith(RoomQueryColumn1()) is True for it too.
        ''' </summary>
        Public Shared Function RoomQueryColumn10() As String
            Return NameOf(RoomQueryColumn10)
        End Function
        Public Shared Function RoomQueryColumn2() As String
            Return NameOf(RoomQueryColumn2)
        End Function
        Public Shared Function RoomQueryColumn3() As String
            Return NameOf(RoomQueryColumn3)
        End Function
        Public Shared Function RoomQueryColumn4() As String
            Return NameOf(RoomQueryColumn4)
        End Function
        Public Shared Function RoomQueryColumn5() As String
            Return NameOf(RoomQueryColumn5)
        End Function
        Public Shared Function RoomQueryColumn6() As String
            Return NameOf(RoomQueryColumn6)
        End Function
        Public Shared Function RoomQueryColumn7() As String
            Return NameOf(RoomQueryColumn7)
        End Function
        Public Shared Function RoomQueryColumn8() As String
            Return NameOf(RoomQueryColumn8)
        End Function
        Public Shared Function RoomQueryColumn9() As String
            Return NameOf(RoomQueryColumn9)
        End Function
        ''' <summary>
        ''' This returns "RoomQueryForStatusOne", 21 characters. RoomQueryForStatusZero's result is
        ''' 22 characters.
        ''' </summary>
        Public Shared Function RoomQueryForStatusOne() As String
            Return NameOf(RoomQueryForStatusOne)
        End Function
        Public Shared Function RoomQueryForStatusZero() As String
            Return NameOf(RoomQueryForStatusZero)
        End Function
        Public Shared Function RoomUserError() As String
            Return NameOf(RoomUserError)
        End Function
        Public Shared Function RoomUserQuery() As String
            Return NameOf(RoomUserQuery)
        End Function
        Public Shared Function SaveRightsError() As String
            Return NameOf(SaveRightsError)
        End Function
        Public Shared Function SelectAllText() As String
            Return NameOf(SelectAllText)
        End Function
        ''' <summary>
        ''' This returns "ShortLevelColumn", 16 characters. ShortLevelHeader returns
        ''' "ShortLevelHeader", also 16 characters.
        ''' </summary>
        Public Shared Function ShortLevelColumn() As String
            Return NameOf(ShortLevelColumn)
        End Function
        Public Shared Function ShortLevelHeader() As String
            Return NameOf(ShortLevelHeader)
        End Function
        ''' <summary>
        ''' This returns "T000090", 7 characters. Because it is text, the zeros are kept exactly as
        ''' written. Every T-prefixed function in the class returns a 7-character result of the same
        ''' shape.
        ''' </summary>
        Public Shared Function T000090() As String
            Return NameOf(T000090)
        End Function
        Public Shared Function T000093() As String
            Return NameOf(T000093)
        End Function
        Public Shared Function T000102() As String
            Return NameOf(T000102)
        End Function
        Public Shared Function T000103() As String
            Return NameOf(T000103)
        End Function
        Public Shared Function T000106() As String
            Return NameOf(T000106)
        End Function
        Public Shared Function T000107() As String
            Return NameOf(T000107)
        End Function
        Public Shared Function T000110() As String
            Return NameOf(T000110)
        End Function
        Public Shared Function T000111() As String
            Return NameOf(T000111)
        End Function
        Public Shared Function T000112() As String
            Return NameOf(T000112)
        End Function
        Public Shared Function T000127() As String
            Return NameOf(T000127)
        End Function
        Public Shared Function T000128() As String
            Return NameOf(T000128)
        End Function
        Public Shared Function T000144() As String
            Return NameOf(T000144)
        End Function
        ''' <summary>
        ''' This returns "T000191". From here to T000205 the T functions run without gaps, so these
        ''' fifteen results differ only in their last three characters.
        ''' </summary>
        Public Shared Function T000191() As String
            Return NameOf(T000191)
        End Function
        Public Shared Function T000192() As String
            Return NameOf(T000192)
        End Function
        Public Shared Function T000193() As String
            Return NameOf(T000193)
        End Function
        Public Shared Function T000194() As String
            Return NameOf(T000194)
        End Function
        Public Shared Function T000195() As String
            Return NameOf(T000195)
        End Function
        Public Shared Function T000196() As String
            Return NameOf(T000196)
        End Function
        Public Shared Function T000197() As String
            Return NameOf(T000197)
        End Function
        Public Shared Function T000198() As String
            Return NameOf(T000198)
        End Function
        Public Shared Function T000199() As String
            Return NameOf(T000199)
        End Function
        Public Shared Function T000200() As String
            Return NameOf(T000200)
        End Function
        Public Shared Function T000201() As String
            Return NameOf(T000201)
        End Function
        Public Shared Function T000202() As String
            Return NameOf(T000202)
        End Function
        Public Shared Function T000203() As String
            Return NameOf(T000203)
        End Function
        Public Shared Function T000204() As String
            Return NameOf(T000204)
        End Function
        Public Shared Function T000205() As String
            Return NameOf(T000205)
        End Function
        ''' <summary>
        ''' This returns "TopClauseEnd", 12 characters. TopClauseStart's result is 14 characters.
        ''' </summary>
        Public Shared Function TopClauseEnd() As String
            Return NameOf(TopClauseEnd)
        End Function
        Public Shared Function TopClauseStart() As String
            Return NameOf(TopClauseStart)
        End Function
        ''' <summary>
        ''' This returns "UpdatePermissionAlternateCommand": 6 + 10 + 9 + 7 = 32 characters, the
        ''' longest result in the English-named part of the class.
        ''' </summary>
        Public Shared Function UpdatePermissionAlternateCommand() As String
            Return NameOf(UpdatePermissionAlternateCommand)
        End Function
        ''' <summary>
        ''' This returns "UpdatePermissionCommand", 23 characters. It is not a prefix of
        ''' UpdatePermissionAlternateCommand's result, since the texts part after
        ''' "UpdatePermission".
        ''' </summary>
        Public Shared Function UpdatePermissionCommand() As String
            Return NameOf(UpdatePermissionCommand)
        End Function
        Public Shared Function UpdatePermissionError() As String
            Return NameOf(UpdatePermissionError)
        End Function
        ''' <summary>
        ''' This returns "UserIdParameter": 4 + 2 + 9 = 15 characters, the same length as
        ''' ItemIdParameter's result.
        ''' </summary>
        Public Shared Function UserIdParameter() As String
            Return NameOf(UserIdParameter)
        End Function
        ''' <summary>
        ''' This returns "WebsiteUrl", 10 characters. Like HelpUrl, it has no scheme, so an absolute
        ''' Uri cannot be built from it.
        ''' </summary>
        Public Shared Function WebsiteUrl() As String
            Return NameOf(WebsiteUrl)
        End Function
        Public Shared Function WhereClauseEnd() As String
            Return NameOf(WhereClauseEnd)
        End Function
        ''' <summary>
        ''' This returns "WhereClauseStart", 16 characters. WhereClauseEnd's result is 14
        ''' characters.
        ''' </summary>
        Public Shared Function WhereClauseStart() As String
            Return NameOf(WhereClauseStart)
        End Function
        ''' <summary>
        ''' This returns the single Hangul syllable that forms its name, so the result's Length is
        ''' 1. Each precomposed Hangul syllable is one UTF-16 character. Any code that writes or
        ''' shows this result must handle non-ASCII text.
        ''' </summary>
        Public Shared Function 댋() As String
            Return NameOf(댋)
        End Function
        ''' <summary>
        ''' This returns a one-character string. The two-character members that follow begin with
        ''' this same syllable.
        ''' </summary>
        Public Shared Function 댍() As String
            Return NameOf(댍)
        End Function
        ''' <summary>
        ''' This returns its two-syllable name, so the Length is 2. "댍댋".StartsWith("댍",
        ''' StringComparison.Ordinal) is True, so a prefix check cannot tell this result from the
        ''' one-character member above; only an equality test can.
        ''' </summary>
        Public Shared Function 댍댋() As String
            Return NameOf(댍댋)
        End Function
        Public Shared Function 댍댌() As String
            Return NameOf(댍댌)
        End Function
        Public Shared Function 댍댍() As String
            Return NameOf(댍댍)
        End Function
        Public Shared Function 댍댔() As String
            Return NameOf(댍댔)
        End Function
        Public Shared Function 댍댘() As String
            Return NameOf(댍댘)
        End Function
        Public Shared Function 댍댙() As String
            Return NameOf(댍댙)
        End Function
        Public Shared Function 댍댝() As String
            Return NameOf(댍댝)
        End Function
        Public Shared Function 댍댣() As String
            Return NameOf(댍댣)
        End Function
        Public Shared Function 댍댱() As String
            Return NameOf(댍댱)
        End Function
        Public Shared Function 댍댲() As String
            Return NameOf(댍댲)
        End Function
        Public Shared Function 댍댳() As String
            Return NameOf(댍댳)
        End Function
        Public Shared Function 댍댻() As String
            Return NameOf(댍댻)
        End Function
        Public Shared Function 댍댼() As String
            Return NameOf(댍댼)
        End Function
        Public Shared Function 댍댽() As String
            Return NameOf(댍댽)
        End Function
        Public Shared Function 댍덀() As String
            Return NameOf(댍덀)
        End Function
        Public Shared Function 댍덃() As String
            Return NameOf(댍덃)
        End Function
        Public Shared Function 댍덄() As String
            Return NameOf(댍덄)
        End Function
        Public Shared Function 댍덆() As String
            Return NameOf(댍덆)
        End Function
        Public Shared Function 댍덊() As String
            Return NameOf(댍덊)
        End Function
        Public Shared Function 댍덗() As String
            Return NameOf(댍덗)
        End Function
        Public Shared Function 댍덜() As String
            Return NameOf(댍덜)
        End Function
        Public Shared Function 댍덞() As String
            Return NameOf(댍덞)
        End Function
        Public Shared Function 댍덟() As String
            Return NameOf(댍덟)
        End Function
        Public Shared Function 댍덢() As String
            Return NameOf(댍덢)
        End Function
        Public Shared Function 댍덣() As String
            Return NameOf(댍덣)
        End Function
        Public Shared Function 댍덤() As String
            Return NameOf(댍덤)
        End Function
        Public Shared Function 댍덫() As String
            Return NameOf(댍덫)
        End Function
        Public Shared Function 댍덬() As String
            Return NameOf(댍덬)
        End Function
        Public Shared Function 댍덯() As String
            Return NameOf(댍덯)
        End Function
        Public Shared Function 댍덳() As String
            Return NameOf(댍덳)
        End Function
        Public Shared Function 댍델() As String
            Return NameOf(댍델)
        End Function
        Public Shared Function 댍덻() As String
            Return NameOf(댍덻)
        End Function
        Public Shared Function 댍덼() As String
            Return NameOf(댍덼)
        End Function
        Public Shared Function 댍덾() As String
            Return NameOf(댍덾)
        End Function
        Public Shared Function 댍뎂() As String
            Return NameOf(댍뎂)
        End Function
        Public Shared Function 댍뎃() As String
            Return NameOf(댍뎃)
        End Function
        Public Shared Function 댍뎄() As String
            Return NameOf(댍뎄)
        End Function
        Public Shared Function 댍뎅() As String
            Return NameOf(댍뎅)
        End Function
        Public Shared Function 댍뎆() As String
            Return NameOf(댍뎆)
        End Function
        Public Shared Function 댍뎇() As String
            Return NameOf(댍뎇)
        End Function
        ''' <summary>
        ''' This returns a one-character string, like the other single-syllable members between the
        ''' two-character groups.
        ''' </summary>
        Public Shared Function 댐() As String
            Return NameOf(댐)
        End Function
        Public Shared Function 댒() As String
            Return NameOf(댒)
        End Function
        Public Shared Function 댖() As String
            Return NameOf(댖)
        End Function
        ''' <summary>
        ''' This returns one character, and it is the first character of every result from 댙댉
        ''' through 댙뎇.
        ''' </summary>
        Public Shared Function 댙() As String
            Return NameOf(댙)
        End Function
        ''' <summary>
        ''' This returns "댙댉", Length 2. Each member from here through 댙뎇 starts with the same
        ''' syllable, so index 0 of their results is equal and only index 1 differs.
        ''' </summary>
        Public Shared Function 댙댉() As String
            Return NameOf(댙댉)
        End Function
        Public Shared Function 댙댊() As String
            Return NameOf(댙댊)
        End Function
        Public Shared Function 댙댋() As String
            Return NameOf(댙댋)
        End Function
        Public Shared Function 댙댌() As String
            Return NameOf(댙댌)
        End Function
        Public Shared Function 댙댍() As String
            Return NameOf(댙댍)
        End Function
        Public Shared Function 댙댏() As String
            Return NameOf(댙댏)
        End Function
        Public Shared Function 댙댐() As String
            Return NameOf(댙댐)
        End Function
        Public Shared Function 댙댑() As String
            Return NameOf(댙댑)
        End Function
        Public Shared Function 댙댓() As String
            Return NameOf(댙댓)
        End Function
        Public Shared Function 댙댕() As String
            Return NameOf(댙댕)
        End Function
        Public Shared Function 댙댗() As String
            Return NameOf(댙댗)
        End Function
        Public Shared Function 댙댘() As String
            Return NameOf(댙댘)
        End Function
        Public Shared Function 댙댚() As String
            Return NameOf(댙댚)
        End Function
        Public Shared Function 댙댛() As String
            Return NameOf(댙댛)
        End Function
        Public Shared Function 댙댜() As String
            Return NameOf(댙댜)
        End Function
        Public Shared Function 댙댝() As String
            Return NameOf(댙댝)
        End Function
        Public Shared Function 댙댡() As String
            Return NameOf(댙댡)
        End Function
        Public Shared Function 댙댢() As String
            Return NameOf(댙댢)
        End Function
        Public Shared Function 댙댧() As String
            Return NameOf(댙댧)
        End Function
        Public Shared Function 댙댨() As String
            Return NameOf(댙댨)
        End Function
        Public Shared Function 댙댩() As String
            Return NameOf(댙댩)
        End Function
        Public Shared Function 댙댪() As String
            Return NameOf(댙댪)
        End Function
        Public Shared Function 댙댬() As String
            Return NameOf(댙댬)
        End Function
        Public Shared Function 댙댭() As String
            Return NameOf(댙댭)
        End Function
        Public Shared Function 댙댯() As String
            Return NameOf(댙댯)
        End Function
        Public Shared Function 댙댰() As String
            Return NameOf(댙댰)
        End Function
        Public Shared Function 댙댲() As String
            Return NameOf(댙댲)
        End Function
        Public Shared Function 댙댳() As String
            Return NameOf(댙댳)
        End Function
        Public Shared Function 댙댴() As String
            Return NameOf(댙댴)
        End Function
        Public Shared Function 댙댶() As String
            Return NameOf(댙댶)
        End Function
        Public Shared Function 댙댷() As String
            Return NameOf(댙댷)
        End Function
        Public Shared Function 댙댹() As String
            Return NameOf(댙댹)
        End Function
        Public Shared Function 댙댻() As String
            Return NameOf(댙댻)
        End Function
        Public Shared Function 댙댼() As String
            Return NameOf(댙댼)
        End Function
        Public Shared Function 댙댽() As String
            Return NameOf(댙댽)
        End Function
        Public Shared Function 댙댿() As String
            Return NameOf(댙댿)
        End Function
        Public Shared Function 댙덀() As String
            Return NameOf(댙덀)
        End Function
        Public Shared Function 댙덁() As String
            Return NameOf(댙덁)
        End Function
        Public Shared Function 댙덂() As String
            Return NameOf(댙덂)
        End Function
        Public Shared Function 댙덃() As String
            Return NameOf(댙덃)
        End Function
        Public Shared Function 댙덆() As String
            Return NameOf(댙덆)
        End Function
        Public Shared Function 댙덈() As String
            Return NameOf(댙덈)
        End Function
        Public Shared Function 댙덉() As String
            Return NameOf(댙덉)
        End Function
        Public Shared Function 댙덊() As String
            Return NameOf(댙덊)
        End Function
        Public Shared Function 댙덋() As String
            Return NameOf(댙덋)
        End Function
        Public Shared Function 댙덌() As String
            Return NameOf(댙덌)
        End Function
        Public Shared Function 댙덎() As String
            Return NameOf(댙덎)
        End Function
        Public Shared Function 댙덏() As String
            Return NameOf(댙덏)
        End Function
        Public Shared Function 댙덐() As String
            Return NameOf(댙덐)
        End Function
        Public Shared Function 댙덑() As String
            Return NameOf(댙덑)
        End Function
        Public Shared Function 댙덒() As String
            Return NameOf(댙덒)
        End Function
        Public Shared Function 댙덓() As String
            Return NameOf(댙덓)
        End Function
        Public Shared Function 댙덖() As String
            Return NameOf(댙덖)
        End Function
        Public Shared Function 댙덗() As String
            Return NameOf(댙덗)
        End Function
        Public Shared Function 댙던() As String
            Return NameOf(댙던)
        End Function
        Public Shared Function 댙덙() As String
            Return NameOf(댙덙)
        End Function
        Public Shared Function 댙덚() As String
            Return NameOf(댙덚)
        End Function
        Public Shared Function 댙덛() As String
            Return NameOf(댙덛)
        End Function
        Public Shared Function 댙덜() As String
            Return NameOf(댙덜)
        End Function
        Public Shared Function 댙덝() As String
            Return NameOf(댙덝)
        End Function
        Public Shared Function 댙덞() As String
            Return NameOf(댙덞)
        End Function
        Public Shared Function 댙덟() As String
            Return NameOf(댙덟)
        End Function
        Public Shared Function 댙덠() As String
            Return NameOf(댙덠)
        End Function
        Public Shared Function 댙덡() As String
            Return NameOf(댙덡)
        End Function
        Public Shared Function 댙덣() As String
            Return NameOf(댙덣)
        End Function
        Public Shared Function 댙덤() As String
            Return NameOf(댙덤)
        End Function
        Public Shared Function 댙덥() As String
            Return NameOf(댙덥)
        End Function
        Public Shared Function 댙덦() As String
            Return NameOf(댙덦)
        End Function
        Public Shared Function 댙덧() As String
            Return NameOf(댙덧)
        End Function
        Public Shared Function 댙덨() As String
            Return NameOf(댙덨)
        End Function
        Public Shared Function 댙덩() As String
            Return NameOf(댙덩)
        End Function
        Public Shared Function 댙덪() As String
            Return NameOf(댙덪)
        End Function
        Public Shared Function 댙덬() As String
            Return NameOf(댙덬)
        End Function
        Public Shared Function 댙덭() As String
            Return NameOf(댙덭)
        End Function
        Public Shared Function 댙덮() As String
            Return NameOf(댙덮)
        End Function
        Public Shared Function 댙덯() As String
            Return NameOf(댙덯)
        End Function
        Public Shared Function 댙덱() As String
            Return NameOf(댙덱)
        End Function
        Public Shared Function 댙덲() As String
            Return NameOf(댙덲)
        End Function
        Public Shared Function 댙덳() As String
            Return NameOf(댙덳)
        End Function
        Public Shared Function 댙덴() As String
            Return NameOf(댙덴)
        End Function
        Public Shared Function 댙덶() As String
            Return NameOf(댙덶)
        End Function
        Public Shared Function 댙델() As String
            Return NameOf(댙델)
        End Function
        Public Shared Function 댙덹() As String
            Return NameOf(댙덹)
        End Function
        Public Shared Function 댙덻() As String
            Return NameOf(댙덻)
        End Function
        Public Shared Function 댙덼() As String
            Return NameOf(댙덼)
        End Function
        Public Shared Function 댙덽() As String
            Return NameOf(댙덽)
        End Function
        Public Shared Function 댙덾() As String
            Return NameOf(댙덾)
        End Function
        Public Shared Function 댙덿() As String
            Return NameOf(댙덿)
        End Function
        Public Shared Function 댙뎀() As String
            Return NameOf(댙뎀)
        End Function
        Public Shared Function 댙뎁() As String
            Return NameOf(댙뎁)
        End Function
        Public Shared Function 댙뎄() As String
            Return NameOf(댙뎄)
        End Function
        Public Shared Function 댙뎇() As String
            Return NameOf(댙뎇)
        End Function
        ''' <summary>
        ''' This returns a one-character string. Such single-syllable results can never equal any of
        ''' the two-character results around them, since the lengths differ.
        ''' </summary>
        Public Shared Function 댞() As String
            Return NameOf(댞)
        End Function
        Public Shared Function 댟() As String
            Return NameOf(댟)
        End Function
        Public Shared Function 댠() As String
            Return NameOf(댠)
        End Function
        Public Shared Function 댤() As String
            Return NameOf(댤)
        End Function
        Public Shared Function 댥() As String
            Return NameOf(댥)
        End Function
        Public Shared Function 댦() As String
            Return NameOf(댦)
        End Function
        Public Shared Function 댩() As String
            Return NameOf(댩)
        End Function
        Public Shared Function 댫() As String
            Return NameOf(댫)
        End Function
        Public Shared Function 댭() As String
            Return NameOf(댭)
        End Function
        Public Shared Function 댱() As String
            Return NameOf(댱)
        End Function
        Public Shared Function 댴() As String
            Return NameOf(댴)
        End Function
        Public Shared Function 댸() As String
            Return NameOf(댸)
        End Function
        Public Shared Function 댺() As String
            Return NameOf(댺)
        End Function
        Public Shared Function 댾() As String
            Return NameOf(댾)
        End Function
        Public Shared Function 댿() As String
            Return NameOf(댿)
        End Function
        ''' <summary>
        ''' This returns "덄댉", Length 2. The 덄-prefixed members run from here to 덄뎈, and all of them
        ''' share index 0.
        ''' </summary>
        Public Shared Function 덄댉() As String
            Return NameOf(덄댉)
        End Function
        Public Shared Function 덄댊() As String
            Return NameOf(덄댊)
        End Function
        Public Shared Function 덄댋() As String
            Return NameOf(덄댋)
        End Function
        Public Shared Function 덄댌() As String
            Return NameOf(덄댌)
        End Function
        Public Shared Function 덄댎() As String
            Return NameOf(덄댎)
        End Function
        Public Shared Function 덄댏() As String
            Return NameOf(덄댏)
        End Function
        Public Shared Function 덄댐() As String
            Return NameOf(덄댐)
        End Function
        Public Shared Function 덄댑() As String
            Return NameOf(덄댑)
        End Function
        Public Shared Function 덄댒() As String
            Return NameOf(덄댒)
        End Function
        Public Shared Function 덄댓() As String
            Return NameOf(덄댓)
        End Function
        Public Shared Function 덄댔() As String
            Return NameOf(덄댔)
        End Function
        Public Shared Function 덄댕() As String
            Return NameOf(덄댕)
        End Function
        Public Shared Function 덄댖() As String
            Return NameOf(덄댖)
        End Function
        Public Shared Function 덄댗() As String
            Return NameOf(덄댗)
        End Function
        Public Shared Function 덄댘() As String
            Return NameOf(덄댘)
        End Function
        Public Shared Function 덄댙() As String
            Return NameOf(덄댙)
        End Function
        Public Shared Function 덄댚() As String
            Return NameOf(덄댚)
        End Function
        Public Shared Function 덄댛() As String
            Return NameOf(덄댛)
        End Function
        Public Shared Function 덄댜() As String
            Return NameOf(덄댜)
        End Function
        Public Shared Function 덄댝() As String
            Return NameOf(덄댝)
        End Function
        Public Shared Function 덄댞() As String
            Return NameOf(덄댞)
        End Function
        Public Shared Function 덄댟() As String
            Return NameOf(덄댟)
        End Function
        Public Shared Function 덄댠() As String
            Return NameOf(덄댠)
        End Function
        Public Shared Function 덄댡() As String
            Return NameOf(덄댡)
        End Function
        Public Shared Function 덄댢() As String
            Return NameOf(덄댢)
        End Function
        Public Shared Function 덄댣() As String
            Return NameOf(덄댣)
        End Function
        Public Shared Function 덄댤() As String
            Return NameOf(덄댤)
        End Function
        Public Shared Function 덄댥() As String
            Return NameOf(덄댥)
        End Function
        Public Shared Function 덄댦() As String
            Return NameOf(덄댦)
        End Function
        Public Shared Function 덄댧() As String
            Return NameOf(덄댧)
        End Function
        Public Shared Function 덄댨() As String
            Return NameOf(덄댨)
        End Function
        Public Shared Function 덄댩() As String
            Return NameOf(덄댩)
        End Function
        Public Shared Function 덄댪() As String
            Return NameOf(덄댪)
        End Function
        Public Shared Function 덄댫() As String
            Return NameOf(덄댫)
        End Function
        Public Shared Function 덄댬() As String
            Return NameOf(덄댬)
        End Function
        Public Shared Function 덄댭() As String
            Return NameOf(덄댭)
        End Function
        Public Shared Function 덄댮() As String
            Return NameOf(덄댮)
        End Function
        Public Shared Function 덄댯() As String
            Return NameOf(덄댯)
        End Function
        Public Shared Function 덄댰() As String
            Return NameOf(덄댰)
        End Function
        Public Shared Function 덄댱() As String
            Return NameOf(덄댱)
        End Function
        Public Shared Function 덄댲() As String
            Return NameOf(덄댲)
        End Function
        Public Shared Function 덄댳() As String
            Return NameOf(덄댳)
        End Function
        Public Shared Function 덄댴() As String
            Return NameOf(덄댴)
        End Function
        Public Shared Function 덄댵() As String
            Return NameOf(덄댵)
        End Function
        Public Shared Function 덄댶() As String
            Return NameOf(덄댶)
        End Function
        Public Shared Function 덄댷() As String
            Return NameOf(덄댷)
        End Function
        Public Shared Function 덄댸() As String
            Return NameOf(덄댸)
        End Function
        Public Shared Function 덄댹() As String
            Return NameOf(덄댹)
        End Function
        Public Shared Function 덄댺() As String
            Return NameOf(덄댺)
        End Function
        Public Shared Function 덄댻() As String
            Return NameOf(덄댻)
        End Function
        Public Shared Function 덄댼() As String
            Return NameOf(덄댼)
        End Function
        Public Shared Function 덄댽() As String
            Return NameOf(덄댽)
        End Function
        Public Shared Function 덄댾() As String
            Return NameOf(덄댾)
        End Function
        Public Shared Function 덄댿() As String
            Return NameOf(덄댿)
        End Function
        Public Shared Function 덄덀() As String
            Return NameOf(덄덀)
        End Function
        Public Shared Function 덄덁() As String
            Return NameOf(덄덁)
        End Function
        Public Shared Function 덄덂() As String
            Return NameOf(덄덂)
        End Function
        Public Shared Function 덄덃() As String
            Return NameOf(덄덃)
        End Function
        Public Shared Function 덄덅() As String
            Return NameOf(덄덅)
        End Function
        Public Shared Function 덄덆() As String
            Return NameOf(덄덆)
        End Function
        Public Shared Function 덄덇() As String
            Return NameOf(덄덇)
        End Function
        Public Shared Function 덄덈() As String
            Return NameOf(덄덈)
        End Function
        Public Shared Function 덄덉() As String
            Return NameOf(덄덉)
        End Function
        Public Shared Function 덄덊() As String
            Return NameOf(덄덊)
        End Function
        Public Shared Function 덄덋() As String
            Return NameOf(덄덋)
        End Function
        Public Shared Function 덄덌() As String
            Return NameOf(덄덌)
        End Function
        Public Shared Function 덄덍() As String
            Return NameOf(덄덍)
        End Function
        Public Shared Function 덄덎() As String
            Return NameOf(덄덎)
        End Function
        Public Shared Function 덄덏() As String
            Return NameOf(덄덏)
        End Function
        Public Shared Function 덄덐() As String
            Return NameOf(덄덐)
        End Function
        Public Shared Function 덄덑() As String
            Return NameOf(덄덑)
        End Function
        Public Shared Function 덄덒() As String
            Return NameOf(덄덒)
        End Function
        Public Shared Function 덄덓() As String
            Return NameOf(덄덓)
        End Function
        Public Shared Function 덄더() As String
            Return NameOf(덄더)
        End Function
        Public Shared Function 덄덕() As String
            Return NameOf(덄덕)
        End Function
        Public Shared Function 덄덖() As String
            Return NameOf(덄덖)
        End Function
        Public Shared Function 덄덗() As String
            Return NameOf(덄덗)
        End Function
        Public Shared Function 덄던() As String
            Return NameOf(덄던)
        End Function
        Public Shared Function 덄덙() As String
            Return NameOf(덄덙)
        End Function
        Public Shared Function 덄덚() As String
            Return NameOf(덄덚)
        End Function
        Public Shared Function 덄덛() As String
            Return NameOf(덄덛)
        End Function
        Public Shared Function 덄덜() As String
            Return NameOf(덄덜)
        End Function
        Public Shared Function 덄덝() As String
            Return NameOf(덄덝)
        End Function
        Public Shared Function 덄덞() As String
            Return NameOf(덄덞)
        End Function
        Public Shared Function 덄덟() As String
            Return NameOf(덄덟)
        End Function
        Public Shared Function 덄덠() As String
            Return NameOf(덄덠)
        End Function
        Public Shared Function 덄덡() As String
            Return NameOf(덄덡)
        End Function
        Public Shared Function 덄덣() As String
            Return NameOf(덄덣)
        End Function
        Public Shared Function 덄덤() As String
            Return NameOf(덄덤)
        End Function
        Public Shared Function 덄덥() As String
            Return NameOf(덄덥)
        End Function
        Public Shared Function 덄덦() As String
            Return NameOf(덄덦)
        End Function
        Public Shared Function 덄덧() As String
            Return NameOf(덄덧)
        End Function
        Public Shared Function 덄덨() As String
            Return NameOf(덄덨)
        End Function
        Public Shared Function 덄덩() As String
            Return NameOf(덄덩)
        End Function
        Public Shared Function 덄덪() As String
            Return NameOf(덄덪)
        End Function
        Public Shared Function 덄덬() As String
            Return NameOf(덄덬)
        End Function
        Public Shared Function 덄덭() As String
            Return NameOf(덄덭)
        End Function
        Public Shared Function 덄덮() As String
            Return NameOf(덄덮)
        End Function
        Public Shared Function 덄덯() As String
            Return NameOf(덄덯)
        End Function
        Public Shared Function 덄데() As String
            Return NameOf(덄데)
        End Function
        Public Shared Function 덄덱() As String
            Return NameOf(덄덱)
        End Function
        Public Shared Function 덄덲() As String
            Return NameOf(덄덲)
        End Function
        Public Shared Function 덄덳() As String
            Return NameOf(덄덳)
        End Function
        Public Shared Function 덄덴() As String
            Return NameOf(덄덴)
        End Function
        Public Shared Function 덄덵() As String
            Return NameOf(덄덵)
        End Function
        Public Shared Function 덄덶() As String
            Return NameOf(덄덶)
        End Function
        Public Shared Function 덄덷() As String
            Return NameOf(덄덷)
        End Function
        Public Shared Function 덄델() As String
            Return NameOf(덄델)
        End Function
        Public Shared Function 덄덹() As String
            Return NameOf(덄덹)
        End Function
        Public Shared Function 덄덺() As String
            Return NameOf(덄덺)
        End Function
        Public Shared Function 덄덻() As String
            Return NameOf(덄덻)
        End Function
        Public Shared Function 덄덼() As String
            Return NameOf(덄덼)
        End Function
        Public Shared Function 덄덽() As String
            Return NameOf(덄덽)
        End Function
        Public Shared Function 덄덾() As String
            Return NameOf(덄덾)
        End Function
        Public Shared Function 덄덿() As String
            Return NameOf(덄덿)
        End Function
        Public Shared Function 덄뎀() As String
            Return NameOf(덄뎀)
        End Function
        Public Shared Function 덄뎁() As String
            Return NameOf(덄뎁)
        End Function
        Public Shared Function 덄뎂() As String
            Return NameOf(덄뎂)
        End Function
        Public Shared Function 덄뎄() As String
            Return NameOf(덄뎄)
        End Function
        Public Shared Function 덄뎅() As String
            Return NameOf(덄뎅)
        End Function
        Public Shared Function 덄뎆() As String
            Return NameOf(덄뎆)
        End Function
        Public Shared Function 덄뎇() As String
            Return NameOf(덄뎇)
        End Function
        Public Shared Function 덄뎈() As String
            Return NameOf(덄뎈)
        End Function
        ''' <summary>
        ''' This returns a single character, Length 1.
        ''' </summary>
        Public Shared Function 덇() As String
            Return NameOf(덇)
        End Function
        Public Shared Function 덋() As String
            Return NameOf(덋)
        End Function
        Public Shared Function 덏() As String
            Return NameOf(덏)
        End Function
        Public Shared Function 덑() As String
            Return NameOf(덑)
        End Function
        ''' <summary>
        ''' This returns "더". That same syllable is the second character of 덢더's result, so
        ''' "덢더".EndsWith("더", StringComparison.Ordinal) is True even though the two results are not
        ''' equal.
        ''' </summary>
        Public Shared Function 더() As String
            Return NameOf(더)
        End Function
        Public Shared Function 덕() As String
            Return NameOf(덕)
        End Function
        Public Shared Function 던() As String
            Return NameOf(던)
        End Function
        Public Shared Function 덙() As String
            Return NameOf(덙)
        End Function
        Public Shared Function 덜() As String
            Return NameOf(덜)
        End Function
        ''' <summary>
        ''' This returns "덢댉", Length 2. The 덢-prefixed members continue through 덢뎈 with the same
        ''' first character.
        ''' </summary>
        Public Shared Function 덢댉() As String
            Return NameOf(덢댉)
        End Function
        Public Shared Function 덢댊() As String
            Return NameOf(덢댊)
        End Function
        Public Shared Function 덢댋() As String
            Return NameOf(덢댋)
        End Function
        Public Shared Function 덢댌() As String
            Return NameOf(덢댌)
        End Function
        Public Shared Function 덢댍() As String
            Return NameOf(덢댍)
        End Function
        Public Shared Function 덢댎() As String
            Return NameOf(덢댎)
        End Function
        Public Shared Function 덢댏() As String
            Return NameOf(덢댏)
        End Function
        Public Shared Function 덢댐() As String
            Return NameOf(덢댐)
        End Function
        Public Shared Function 덢댑() As String
            Return NameOf(덢댑)
        End Function
        Public Shared Function 덢댒() As String
            Return NameOf(덢댒)
        End Function
        Public Shared Function 덢댓() As String
            Return NameOf(덢댓)
        End Function
        Public Shared Function 덢댔() As String
            Return NameOf(덢댔)
        End Function
        Public Shared Function 덢댕() As String
            Return NameOf(덢댕)
        End Function
        Public Shared Function 덢댖() As String
            Return NameOf(덢댖)
        End Function
        Public Shared Function 덢댗() As String
            Return NameOf(덢댗)
        End Function
        Public Shared Function 덢댘() As String
            Return NameOf(덢댘)
        End Function
        Public Shared Function 덢댙() As String
            Return NameOf(덢댙)
        End Function
        Public Shared Function 덢댚() As String
            Return NameOf(덢댚)
        End Function
        Public Shared Function 덢댛() As String
            Return NameOf(덢댛)
        End Function
        Public Shared Function 덢댜() As String
            Return NameOf(덢댜)
        End Function
        Public Shared Function 덢댝() As String
            Return NameOf(덢댝)
        End Function
        Public Shared Function 덢댞() As String
            Return NameOf(덢댞)
        End Function
        Public Shared Function 덢댟() As String
            Return NameOf(덢댟)
        End Function
        Public Shared Function 덢댠() As String
            Return NameOf(덢댠)
        End Function
        Public Shared Function 덢댡() As String
            Return NameOf(덢댡)
        End Function
        Public Shared Function 덢댢() As String
            Return NameOf(덢댢)
        End Function
        Public Shared Function 덢댣() As String
            Return NameOf(덢댣)
        End Function
        Public Shared Function 덢댤() As String
            Return NameOf(덢댤)
        End Function
        Public Shared Function 덢댥() As String
            Return NameOf(덢댥)
        End Function
        Public Shared Function 덢댦() As String
            Return NameOf(덢댦)
        End Function
        Public Shared Function 덢댧() As String
            Return NameOf(덢댧)
        End Function
        Public Shared Function 덢댨() As String
            Return NameOf(덢댨)
        End Function
        Public Shared Function 덢댩() As String
            Return NameOf(덢댩)
        End Function
        Public Shared Function 덢댪() As String
            Return NameOf(덢댪)
        End Function
        Public Shared Function 덢댫() As String
            Return NameOf(덢댫)
        End Function
        Public Shared Function 덢댬() As String
            Return NameOf(덢댬)
        End Function
        Public Shared Function 덢댭() As String
            Return NameOf(덢댭)
        End Function
        Public Shared Function 덢댮() As String
            Return NameOf(덢댮)
        End Function
        Public Shared Function 덢댯() As String
            Return NameOf(덢댯)
        End Function
        Public Shared Function 덢댰() As String
            Return NameOf(덢댰)
        End Function
        Public Shared Function 덢댱() As String
            Return NameOf(덢댱)
        End Function
        Public Shared Function 덢댲() As String
            Return NameOf(덢댲)
        End Function
        Public Shared Function 덢댳() As String
            Return NameOf(덢댳)
        End Function
        Public Shared Function 덢댴() As String
            Return NameOf(덢댴)
        End Function
        Public Shared Function 덢댵() As String
            Return NameOf(덢댵)
        End Function
        Public Shared Function 덢댶() As String
            Return NameOf(덢댶)
        End Function
        Public Shared Function 덢댷() As String
            Return NameOf(덢댷)
        End Function
        Public Shared Function 덢댸() As String
            Return NameOf(덢댸)
        End Function
        Public Shared Function 덢댹() As String
            Return NameOf(덢댹)
        End Function
        Public Shared Function 덢댺() As String
            Return NameOf(덢댺)
        End Function
        Public Shared Function 덢댻() As String
            Return NameOf(덢댻)
        End Function
        Public Shared Function 덢댼() As String
            Return NameOf(덢댼)
        End Function
        Public Shared Function 덢댽() As String
            Return NameOf(덢댽)
        End Function
        Public Shared Function 덢댾() As String
            Return NameOf(덢댾)
        End Function
        Public Shared Function 덢댿() As String
            Return NameOf(덢댿)
        End Function
        Public Shared Function 덢덀() As String
            Return NameOf(덢덀)
        End Function
        Public Shared Function 덢덁() As String
            Return NameOf(덢덁)
        End Function
        Public Shared Function 덢덂() As String
            Return NameOf(덢덂)
        End Function
        Public Shared Function 덢덃() As String
            Return NameOf(덢덃)
        End Function
        Public Shared Function 덢덄() As String
            Return NameOf(덢덄)
        End Function
        Public Shared Function 덢덅() As String
            Return NameOf(덢덅)
        End Function
        Public Shared Function 덢덆() As String
            Return NameOf(덢덆)
        End Function
        Public Shared Function 덢덇() As String
            Return NameOf(덢덇)
        End Function
        Public Shared Function 덢덈() As String
            Return NameOf(덢덈)
        End Function
        Public Shared Function 덢덉() As String
            Return NameOf(덢덉)
        End Function
        Public Shared Function 덢덊() As String
            Return NameOf(덢덊)
        End Function
        Public Shared Function 덢덋() As String
            Return NameOf(덢덋)
        End Function
        Public Shared Function 덢덌() As String
            Return NameOf(덢덌)
        End Function
        Public Shared Function 덢덍() As String
            Return NameOf(덢덍)
        End Function
        Public Shared Function 덢덎() As String
            Return NameOf(덢덎)
        End Function
        Public Shared Function 덢덏() As String
            Return NameOf(덢덏)
        End Function
        Public Shared Function 덢덐() As String
            Return NameOf(덢덐)
        End Function
        Public Shared Function 덢덑() As String
            Return NameOf(덢덑)
        End Function
        Public Shared Function 덢덒() As String
            Return NameOf(덢덒)
        End Function
        Public Shared Function 덢덓() As String
            Return NameOf(덢덓)
        End Function
        Public Shared Function 덢더() As String
            Return NameOf(덢더)
        End Function
        Public Shared Function 덢덕() As String
            Return NameOf(덢덕)
        End Function
        Public Shared Function 덢덖() As String
            Return NameOf(덢덖)
        End Function
        Public Shared Function 덢덗() As String
            Return NameOf(덢덗)
        End Function
        Public Shared Function 덢던() As String
            Return NameOf(덢던)
        End Function
        Public Shared Function 덢덙() As String
            Return NameOf(덢덙)
        End Function
        Public Shared Function 덢덚() As String
            Return NameOf(덢덚)
        End Function
        Public Shared Function 덢덛() As String
            Return NameOf(덢덛)
        End Function
        Public Shared Function 덢덜() As String
            Return NameOf(덢덜)
        End Function
        Public Shared Function 덢덝() As String
            Return NameOf(덢덝)
        End Function
        Public Shared Function 덢덞() As String
            Return NameOf(덢덞)
        End Function
        Public Shared Function 덢덟() As String
            Return NameOf(덢덟)
        End Function
        Public Shared Function 덢덠() As String
            Return NameOf(덢덠)
        End Function
        Public Shared Function 덢덡() As String
            Return NameOf(덢덡)
        End Function
        Public Shared Function 덢덢() As String
            Return NameOf(덢덢)
        End Function
        Public Shared Function 덢덣() As String
            Return NameOf(덢덣)
        End Function
        Public Shared Function 덢덤() As String
            Return NameOf(덢덤)
        End Function
        Public Shared Function 덢덥() As String
            Return NameOf(덢덥)
        End Function
        Public Shared Function 덢덦() As String
            Return NameOf(덢덦)
        End Function
        Public Shared Function 덢덧() As String
            Return NameOf(덢덧)
        End Function
        Public Shared Function 덢덨() As String
            Return NameOf(덢덨)
        End Function
        Public Shared Function 덢덩() As String
            Return NameOf(덢덩)
        End Function
        Public Shared Function 덢덪() As String
            Return NameOf(덢덪)
        End Function
        Public Shared Function 덢덫() As String
            Return NameOf(덢덫)
        End Function
        Public Shared Function 덢덬() As String
            Return NameOf(덢덬)
        End Function
        Public Shared Function 덢덭() As String
            Return NameOf(덢덭)
        End Function
        Public Shared Function 덢덮() As String
            Return NameOf(덢덮)
        End Function
        Public Shared Function 덢덯() As String
            Return NameOf(덢덯)
        End Function
        Public Shared Function 덢데() As String
            Return NameOf(덢데)
        End Function
        Public Shared Function 덢덱() As String
            Return NameOf(덢덱)
        End Function
        Public Shared Function 덢덲() As String
            Return NameOf(덢덲)
        End Function
        Public Shared Function 덢덳() As String
            Return NameOf(덢덳)
        End Function
        Public Shared Function 덢덴() As String
            Return NameOf(덢덴)
        End Function
        Public Shared Function 덢덵() As String
            Return NameOf(덢덵)
        End Function
        Public Shared Function 덢덶() As String
            Return NameOf(덢덶)
        End Function
        Public Shared Function 덢덷() As String
            Return NameOf(덢덷)
        End Function
        Public Shared Function 덢델() As String
            Return NameOf(덢델)
        End Function
        Public Shared Function 덢덹() As String
            Return NameOf(덢덹)
        End Function
        Public Shared Function 덢덺() As String
            Return NameOf(덢덺)
        End Function
        Public Shared Function 덢덻() As String
            Return NameOf(덢덻)
        End Function
        Public Shared Function 덢덼() As String
            Return NameOf(덢덼)
        End Function
        Public Shared Function 덢덽() As String
            Return NameOf(덢덽)
        End Function
        Public Shared Function 덢덾() As String
            Return NameOf(덢덾)
        End Function
        Public Shared Function 덢덿() As String
            Return NameOf(덢덿)
        End Function
        Public Shared Function 덢뎀() As String
            Return NameOf(덢뎀)
        End Function
        Public Shared Function 덢뎁() As String
            Return NameOf(덢뎁)
        End Function
        Public Shared Function 덢뎂() As String
            Return NameOf(덢뎂)
        End Function
        Public Shared Function 덢뎃() As String
            Return NameOf(덢뎃)
        End Function
        Public Shared Function 덢뎄() As String
            Return NameOf(덢뎄)
        End Function
        Public Shared Function 덢뎅() As String
            Return NameOf(덢뎅)
        End Function
        Public Shared Function 덢뎆() As String
            Return NameOf(덢뎆)
        End Function
        Public Shared Function 덢뎇() As String
            Return NameOf(덢뎇)
        End Function
        Public Shared Function 덢뎈() As String
            Return NameOf(덢뎈)
        End Function
        ''' <summary>
        ''' This returns one character, Length 1.
        ''' </summary>
        Public Shared Function 덥() As String
            Return NameOf(덥)
        End Function
        Public Shared Function 덪() As String
            Return NameOf(덪)
        End Function
        Public Shared Function 덬() As String
            Return NameOf(덬)
        End Function
        Public Shared Function 덵() As String
            Return NameOf(덵)
        End Function
        Public Shared Function 덷() As String
            Return NameOf(덷)
        End Function
        Public Shared Function 덺() As String
            Return NameOf(덺)
        End Function
        Public Shared Function 덼() As String
            Return NameOf(덼)
        End Function
        Public Shared Function 덽() As String
            Return NameOf(덽)
        End Function
        Public Shared Function 덾() As String
            Return NameOf(덾)
        End Function
        Public Shared Function 뎁() As String
            Return NameOf(뎁)
        End Function
        Public Shared Function 뎂() As String
            Return NameOf(뎂)
        End Function
        ''' <summary>
        ''' This returns "뎃댉", Length 2. The 뎃-prefixed members run from here to 뎃뎈.
        ''' </summary>
        Public Shared Function 뎃댉() As String
            Return NameOf(뎃댉)
        End Function
        Public Shared Function 뎃댊() As String
            Return NameOf(뎃댊)
        End Function
        Public Shared Function 뎃댋() As String
            Return NameOf(뎃댋)
        End Function
        Public Shared Function 뎃댌() As String
            Return NameOf(뎃댌)
        End Function
        Public Shared Function 뎃댍() As String
            Return NameOf(뎃댍)
        End Function
        Public Shared Function 뎃댎() As String
            Return NameOf(뎃댎)
        End Function
        Public Shared Function 뎃댏() As String
            Return NameOf(뎃댏)
        End Function
        Public Shared Function 뎃댑() As String
            Return NameOf(뎃댑)
        End Function
        Public Shared Function 뎃댒() As String
            Return NameOf(뎃댒)
        End Function
        Public Shared Function 뎃댓() As String
            Return NameOf(뎃댓)
        End Function
        Public Shared Function 뎃댔() As String
            Return NameOf(뎃댔)
        End Function
        Public Shared Function 뎃댕() As String
            Return NameOf(뎃댕)
        End Function
        Public Shared Function 뎃댖() As String
            Return NameOf(뎃댖)
        End Function
        Public Shared Function 뎃댘() As String
            Return NameOf(뎃댘)
        End Function
        Public Shared Function 뎃댙() As String
            Return NameOf(뎃댙)
        End Function
        Public Shared Function 뎃댚() As String
            Return NameOf(뎃댚)
        End Function
        Public Shared Function 뎃댜() As String
            Return NameOf(뎃댜)
        End Function
        Public Shared Function 뎃댝() As String
            Return NameOf(뎃댝)
        End Function
        Public Shared Function 뎃댞() As String
            Return NameOf(뎃댞)
        End Function
        Public Shared Function 뎃댟() As String
            Return NameOf(뎃댟)
        End Function
        Public Shared Function 뎃댠() As String
            Return NameOf(뎃댠)
        End Function
        Public Shared Function 뎃댡() As String
            Return NameOf(뎃댡)
        End Function
        Public Shared Function 뎃댢() As String
            Return NameOf(뎃댢)
        End Function
        Public Shared Function 뎃댣() As String
            Return NameOf(뎃댣)
        End Function
        Public Shared Function 뎃댤() As String
            Return NameOf(뎃댤)
        End Function
        Public Shared Function 뎃댥() As String
            Return NameOf(뎃댥)
        End Function
        Public Shared Function 뎃댦() As String
            Return NameOf(뎃댦)
        End Function
        Public Shared Function 뎃댧() As String
            Return NameOf(뎃댧)
        End Function
        Public Shared Function 뎃댨() As String
            Return NameOf(뎃댨)
        End Function
        Public Shared Function 뎃댩() As String
            Return NameOf(뎃댩)
        End Function
        Public Shared Function 뎃댪() As String
            Return NameOf(뎃댪)
        End Function
        Public Shared Function 뎃댫() As String
            Return NameOf(뎃댫)
        End Function
        Public Shared Function 뎃댬() As String
            Return NameOf(뎃댬)
        End Function
        Public Shared Function 뎃댭() As String
            Return NameOf(뎃댭)
        End Function
        Public Shared Function 뎃댮() As String
            Return NameOf(뎃댮)
        End Function
        Public Shared Function 뎃댯() As String
            Return NameOf(뎃댯)
        End Function
        Public Shared Function 뎃댰() As String
            Return NameOf(뎃댰)
        End Function
        Public Shared Function 뎃댱() As String
            Return NameOf(뎃댱)
        End Function
        Public Shared Function 뎃댲() As String
            Return NameOf(뎃댲)
        End Function
        Public Shared Function 뎃댳() As String
            Return NameOf(뎃댳)
        End Function
        Public Shared Function 뎃댴() As String
            Return NameOf(뎃댴)
        End Function
        Public Shared Function 뎃댵() As String
            Return NameOf(뎃댵)
        End Function
        Public Shared Function 뎃댶() As String
            Return NameOf(뎃댶)
        End Function
        Public Shared Function 뎃댷() As String
            Return NameOf(뎃댷)
        End Function
        Public Shared Function 뎃댸() As String
            Return NameOf(뎃댸)
        End Function
        Public Shared Function 뎃댺() As String
            Return NameOf(뎃댺)
        End Function
        Public Shared Function 뎃댻() As String
            Return NameOf(뎃댻)
        End Function
        Public Shared Function 뎃댼() As String
            Return NameOf(뎃댼)
        End Function
        Public Shared Function 뎃댽() As String
            Return NameOf(뎃댽)
        End Function
        Public Shared Function 뎃댾() As String
            Return NameOf(뎃댾)
        End Function
        Public Shared Function 뎃댿() As String
            Return NameOf(뎃댿)
        End Function
        Public Shared Function 뎃덀() As String
            Return NameOf(뎃덀)
        End Function
        Public Shared Function 뎃덁() As String
            Return NameOf(뎃덁)
        End Function
        Public Shared Function 뎃덂() As String
            Return NameOf(뎃덂)
        End Function
        Public Shared Function 뎃덃() As String
            Return NameOf(뎃덃)
        End Function
        Public Shared Function 뎃덄() As String
            Return NameOf(뎃덄)
        End Function
        Public Shared Function 뎃덅() As String
            Return NameOf(뎃덅)
        End Function
        Public Shared Function 뎃덆() As String
            Return NameOf(뎃덆)
        End Function
        Public Shared Function 뎃덇() As String
            Return NameOf(뎃덇)
        End Function
        Public Shared Function 뎃덉() As String
            Return NameOf(뎃덉)
        End Function
        Public Shared Function 뎃덊() As String
            Return NameOf(뎃덊)
        End Function
        Public Shared Function 뎃덋() As String
            Return NameOf(뎃덋)
        End Function
        Public Shared Function 뎃덌() As String
            Return NameOf(뎃덌)
        End Function
        Public Shared Function 뎃덍() As String
            Return NameOf(뎃덍)
        End Function
        Public Shared Function 뎃덎() As String
            Return NameOf(뎃덎)
        End Function
        Public Shared Function 뎃덒() As String
            Return NameOf(뎃덒)
        End Function
        Public Shared Function 뎃더() As String
            Return NameOf(뎃더)
        End Function
        Public Shared Function 뎃덕() As String
            Return NameOf(뎃덕)
        End Function
        Public Shared Function 뎃덖() As String
            Return NameOf(뎃덖)
        End Function
        Public Shared Function 뎃덗() As String
            Return NameOf(뎃덗)
        End Function
        Public Shared Function 뎃던() As String
            Return NameOf(뎃던)
        End Function
        Public Shared Function 뎃덚() As String
            Return NameOf(뎃덚)
        End Function
        Public Shared Function 뎃덜() As String
            Return NameOf(뎃덜)
        End Function
        Public Shared Function 뎃덝() As String
            Return NameOf(뎃덝)
        End Function
        Public Shared Function 뎃덞() As String
            Return NameOf(뎃덞)
        End Function
        Public Shared Function 뎃덟() As String
            Return NameOf(뎃덟)
        End Function
        Public Shared Function 뎃덡() As String
            Return NameOf(뎃덡)
        End Function
        Public Shared Function 뎃덢() As String
            Return NameOf(뎃덢)
        End Function
        Public Shared Function 뎃덣() As String
            Return NameOf(뎃덣)
        End Function
        Public Shared Function 뎃덤() As String
            Return NameOf(뎃덤)
        End Function
        Public Shared Function 뎃덦() As String
            Return NameOf(뎃덦)
        End Function
        Public Shared Function 뎃덩() As String
            Return NameOf(뎃덩)
        End Function
        Public Shared Function 뎃덪() As String
            Return NameOf(뎃덪)
        End Function
        Public Shared Function 뎃덫() As String
            Return NameOf(뎃덫)
        End Function
        Public Shared Function 뎃덬() As String
            Return NameOf(뎃덬)
        End Function
        Public Shared Function 뎃덭() As String
            Return NameOf(뎃덭)
        End Function
        Public Shared Function 뎃덯() As String
            Return NameOf(뎃덯)
        End Function
        Public Shared Function 뎃데() As String
            Return NameOf(뎃데)
        End Function
        Public Shared Function 뎃덱() As String
            Return NameOf(뎃덱)
        End Function
        Public Shared Function 뎃덳() As String
            Return NameOf(뎃덳)
        End Function
        Public Shared Function 뎃덴() As String
            Return NameOf(뎃덴)
        End Function
        Public Shared Function 뎃덵() As String
            Return NameOf(뎃덵)
        End Function
        Public Shared Function 뎃덷() As String
            Return NameOf(뎃덷)
        End Function
        Public Shared Function 뎃델() As String
            Return NameOf(뎃델)
        End Function
        Public Shared Function 뎃덹() As String
            Return NameOf(뎃덹)
        End Function
        Public Shared Function 뎃덺() As String
            Return NameOf(뎃덺)
        End Function
        Public Shared Function 뎃덻() As String
            Return NameOf(뎃덻)
        End Function
        Public Shared Function 뎃덼() As String
            Return NameOf(뎃덼)
        End Function
        Public Shared Function 뎃덽() As String
            Return NameOf(뎃덽)
        End Function
        Public Shared Function 뎃덾() As String
            Return NameOf(뎃덾)
        End Function
        Public Shared Function 뎃덿() As String
            Return NameOf(뎃덿)
        End Function
        Public Shared Function 뎃뎀() As String
            Return NameOf(뎃뎀)
        End Function
        Public Shared Function 뎃뎁() As String
            Return NameOf(뎃뎁)
        End Function
        Public Shared Function 뎃뎂() As String
            Return NameOf(뎃뎂)
        End Function
        ''' <summary>
        ''' This returns "뎃뎃", two copies of the same syllable. IndexOf of that syllable in the
        ''' result gives 0, and LastIndexOf gives 1.
        ''' </summary>
        Public Shared Function 뎃뎃() As String
            Return NameOf(뎃뎃)
        End Function
        Public Shared Function 뎃뎄() As String
            Return NameOf(뎃뎄)
        End Function
        Public Shared Function 뎃뎅() As String
            Return NameOf(뎃뎅)
        End Function
        Public Shared Function 뎃뎆() As String
            Return NameOf(뎃뎆)
        End Function
        Public Shared Function 뎃뎇() As String
            Return NameOf(뎃뎇)
        End Function
        Public Shared Function 뎃뎈() As String
            Return NameOf(뎃뎈)
        End Function
        ''' <summary>
        ''' This is the last member of the class and returns its one-character name. No two members
        ''' of the class can return the same text, because Visual Basic rejects two parameterless
        ''' functions whose names differ only by letter case.
        ''' </summary>
        Public Shared Function 뎈() As String
            Return NameOf(뎈)
        End Function
    End Class
End Namespace
