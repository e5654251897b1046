' Holds optional SQL text that replaces each built-in security query when set.
Namespace ET_Security
Public Structure ConfigPrivilegiosExternos
    Property cSysOptionTable As String
    Property cSelectOptions As String
    Property cSelectGroupOptions As String
    Property cSelectGroupUser As String
End Structure
End Namespace
