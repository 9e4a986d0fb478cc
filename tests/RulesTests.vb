Imports SafeguardSend.SafeguardSendShared

''' <summary>
''' The rules library the page stores its rules through: storage, numbering and the grid's text.
''' </summary>
Public Class RulesTests
    Inherits PageFixture

    <Fact>
    Public Sub SaveThenLoadGivesBackEveryField()
        Dim t_rule As New CRule With {.RuleId = 1}
        For Each t_condition As CConditions.ConditionEnum In [Enum].GetValues(GetType(CConditions.ConditionEnum))
            ' Even-valued conditions are wanted and odd ones are not, so the round trip checks
            ' both states of the flags.
            t_rule.Conditions.ConditionWanted(t_condition) = (t_condition Mod 2 = 0)
        Next
        For Each t_part As Object In {t_rule.Conditions, t_rule.Actions}
            For Each t_property As PropertyInfo In Fields(t_part)
                ' Each writable property of the conditions and actions is set to the value Other
                ' chooses for it. The same call later gives the value to expect after loading.
                t_property.SetValue(t_part, Other(t_property))
            Next
        Next
        Dim t_rules As New CRules
        t_rules.Add(t_rule)
        t_rules.Save()

        Dim t_loaded As New CRules
        ' Load reports success by returning True, and it reads what Save wrote from a fresh
        ' collection.
        Assert.True(t_loaded.Load())

        Assert.Equal(1, t_loaded(0).RuleId)
        For Each t_condition As CConditions.ConditionEnum In [Enum].GetValues(GetType(CConditions.ConditionEnum))
            Assert.Equal(t_condition Mod 2 = 0, t_loaded(0).Conditions.ConditionWanted(t_condition))
        Next
        For Each t_property As PropertyInfo In Fields(t_rule.Conditions).Concat(Fields(t_rule.Actions))
            ' The property's declaring type chooses which loaded part to read. CObj gives both
            ' branches of If a common type.
            Dim t_part As Object = If(t_property.DeclaringType Is GetType(CConditions), CObj(t_loaded(0).Conditions), t_loaded(0).Actions)
            Assert.Equal(Other(t_property), t_property.GetValue(t_part))
        Next
    End Sub

    <Fact>
    Public Sub RemoveRenumbersAndFindMissesAMissingRule()
        Dim t_rules As CRules = StoreRules("first", "second", "third")

        ' Remove(2) drops the second rule and renumbers the third to 2. Find(2) then returns it,
        ' and Find(3) returns Nothing.
        t_rules.Remove(2)

        Assert.Equal({1, 2}, {t_rules(0).RuleId, t_rules(1).RuleId})
        Assert.Equal("third", t_rules.Find(2).Conditions.SubjectContains)
        Assert.Null(t_rules.Find(3))
    End Sub

    <Fact>
    Public Sub AsTextListsOnlyWantedItems()
        Dim t_rule As New CRule
        t_rule.Conditions.SubjectContains = "secret"
        t_rule.Conditions.BodyContains = "unwanted"
        t_rule.Conditions.ConditionWanted(CConditions.ConditionEnum.ConditionSubjectContains) = True
        t_rule.Actions.AddTextToSubject = "unwanted"
        t_rule.Actions.StopMessageWanted = True

        ' Only wanted items are listed. The body text has no wanted flag, and adding subject text
        ' isn't asked for, so only the subject condition and the stop action appear.
        Assert.Equal("Act if the Subject contains: secret", t_rule.Conditions.AsText())
        Assert.Equal("Do not allow the message to be sent", t_rule.Actions.AsText())
    End Sub

    ' The writable value properties of a rule's conditions or actions.
    Private Shared Function Fields(part As Object) As IEnumerable(Of PropertyInfo)
        ' Read-only and indexed properties, such as ConditionWanted, are left out.
        Return part.GetType().GetProperties().Where(Function(p) p.CanWrite AndAlso p.GetIndexParameters().Length = 0)
    End Function

    ' A value that no new rule has, for the property's type.
    Private Shared Function Other(field As PropertyInfo) As Object
        ' Strings and integers come from the property name, so most properties of one type get
        ' different values. Enums other than MsgBoxStyle take their member whose value is 1.
        If field.PropertyType Is GetType(String) Then Return field.Name & " value"
        If field.PropertyType Is GetType(Boolean) Then Return True
        If field.PropertyType Is GetType(Integer) Then Return field.Name.Length
        If field.PropertyType Is GetType(MsgBoxStyle) Then Return MsgBoxStyle.DefaultButton2
        Return [Enum].ToObject(field.PropertyType, 1)
    End Function

End Class
