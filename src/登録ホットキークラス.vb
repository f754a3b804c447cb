' Stores a serializable set of string fields in six groups, prefixed キー, グロ, キコ, キシ, グコ and グシ,
' with suffixes 0–9, A–Z, F1–F12 and 上, 下, 左, 右, alongside six lists of ボタンセットクラス. Only the
' strings are written when an instance is serialized. The lists are marked NonSerialized, so a
' deserialized instance holds them as Nothing until other code assigns them. The Option lines at
' the top require declared variables and explicit types, and they forbid implicit narrowing
' conversions in this file.
Option Explicit On
Option Strict On
Option Infer Off

<Serializable()> _
Partial Public Class 登録ホットキークラス

	''' <summary>
	''' These six lists are left out of serialization, and binary deserialization runs no
	''' constructor, so after a load each list is Nothing. Any code that reads a list after loading
	''' must assign it or check it for Nothing first. Each list name shares its middle two
	''' characters with one group of string fields below.
	''' </summary>
	<NonSerialized()> Public 登録キーリスト As List(Of ボタンセットクラス)
	<NonSerialized()> Public 登録キコリスト As List(Of ボタンセットクラス)
	<NonSerialized()> Public 登録キシリスト As List(Of ボタンセットクラス)
	<NonSerialized()> Public 登録グロリスト As List(Of ボタンセットクラス)
	<NonSerialized()> Public 登録グコリスト As List(Of ボタンセットクラス)
	<NonSerialized()> Public 登録グシリスト As List(Of ボタンセットクラス)

    ''' <summary>
    ''' This is the キー group, one string per suffix. Each field starts as Nothing and is saved
    ''' exactly as it is, so an unset field comes back from a load as Nothing, not as an empty
    ''' string.
    ''' </summary>
    Friend キー0 As String
    Friend キー1 As String
    Friend キー2 As String
    Friend キー3 As String
    Friend キー4 As String
    Friend キー5 As String
    Friend キー6 As String
    Friend キー7 As String
    Friend キー8 As String
    Friend キー9 As String
    Friend キーA As String
    Friend キーB As String
    Friend キーC As String
    Friend キーD As String
    Friend キーE As String
    Friend キーF As String
    Friend キーG As String
    Friend キーH As String
    Friend キーI As String
    Friend キーJ As String
    Friend キーK As String
    Friend キーL As String
    Friend キーM As String
    Friend キーN As String
    Friend キーO As String
    Friend キーP As String
    Friend キーQ As String
    Friend キーR As String
    Friend キーS As String
    Friend キーT As String
    Friend キーU As String
    Friend キーV As String
    Friend キーW As String
    Friend キーX As String
    Friend キーY As String
    Friend キーZ As String
    Friend キーF1 As String
    Friend キーF2 As String
    Friend キーF3 As String
    Friend キーF4 As String
    Friend キーF5 As String
    Friend キーF6 As String
    Friend キーF7 As String
    Friend キーF8 As String
    Friend キーF9 As String
    Friend キーF10 As String
    Friend キーF11 As String
    Friend キーF12 As String

    '0.1.442-------------------------
    <Runtime.Serialization.OptionalField(VersionAdded:=4)> Friend キー上 As String
    ''' <summary>
    ''' OptionalField on this field and the three around it lets a stream written without them still
    ''' deserialize into this class, with the missing fields left as Nothing. VersionAdded:=4 only
    ''' records the version that added them and does not change the loading behaviour.
    ''' </summary>
    <Runtime.Serialization.OptionalField(VersionAdded:=4)> Friend キー下 As String
    <Runtime.Serialization.OptionalField(VersionAdded:=4)> Friend キー左 As String
    <Runtime.Serialization.OptionalField(VersionAdded:=4)> Friend キー右 As String

    ''' <summary>
    ''' This is the グロ group, with the same suffix set as the キー group. Its 上/下/左/右 fields below
    ''' carry an extra 矢 in their names, so code that builds these names from the suffix needs that
    ''' extra character.
    ''' </summary>
    Friend グロ0 As String
    Friend グロ1 As String
    Friend グロ2 As String
    Friend グロ3 As String
    Friend グロ4 As String
    Friend グロ5 As String
    Friend グロ6 As String
    Friend グロ7 As String
    Friend グロ8 As String
    Friend グロ9 As String
    Friend グロA As String
    Friend グロB As String
    Friend グロC As String
    Friend グロD As String
    Friend グロE As String
    Friend グロF As String
    Friend グロG As String
    Friend グロH As String
    Friend グロI As String
    Friend グロJ As String
    Friend グロK As String
    Friend グロL As String
    Friend グロM As String
    Friend グロN As String
    Friend グロO As String
    Friend グロP As String
    Friend グロQ As String
    Friend グロR As String
    Friend グロS As String
    Friend グロT As String
    Friend グロU As String
    Friend グロV As String
    Friend グロW As String
    Friend グロX As String
    Friend グロY As String
    Friend グロZ As String
    Friend グロF1 As String
    Friend グロF2 As String
    Friend グロF3 As String
    Friend グロF4 As String
    Friend グロF5 As String
    Friend グロF6 As String
    Friend グロF7 As String
    Friend グロF8 As String
    Friend グロF9 As String
    Friend グロF10 As String
    Friend グロF11 As String
    Friend グロF12 As String

    '0.1.442-------------------------
    <Runtime.Serialization.OptionalField(VersionAdded:=4)> Friend グロ矢上 As String
    ''' <summary>
    ''' The rule for the optional キー fields applies here too: readers must tolerate Nothing when
    ''' older data lacks these fields.
    ''' </summary>
    <Runtime.Serialization.OptionalField(VersionAdded:=4)> Friend グロ矢下 As String
    <Runtime.Serialization.OptionalField(VersionAdded:=4)> Friend グロ矢左 As String
    <Runtime.Serialization.OptionalField(VersionAdded:=4)> Friend グロ矢右 As String

    ''' <summary>
    ''' This is the キコ group, with the same suffixes. Like the キー group, its direction fields below
    ''' have no 矢 in their names.
    ''' </summary>
    Friend キコ0 As String
    Friend キコ1 As String
    Friend キコ2 As String
    Friend キコ3 As String
    Friend キコ4 As String
    Friend キコ5 As String
    Friend キコ6 As String
    Friend キコ7 As String
    Friend キコ8 As String
    Friend キコ9 As String
    Friend キコA As String
    Friend キコB As String
    Friend キコC As String
    Friend キコD As String
    Friend キコE As String
    Friend キコF As String
    Friend キコG As String
    Friend キコH As String
    Friend キコI As String
    Friend キコJ As String
    Friend キコK As String
    Friend キコL As String
    Friend キコM As String
    Friend キコN As String
    Friend キコO As String
    Friend キコP As String
    Friend キコQ As String
    Friend キコR As String
    Friend キコS As String
    Friend キコT As String
    Friend キコU As String
    Friend キコV As String
    Friend キコW As String
    Friend キコX As String
    Friend キコY As String
    Friend キコZ As String
    Friend キコF1 As String
    Friend キコF2 As String
    Friend キコF3 As String
    Friend キコF4 As String
    Friend キコF5 As String
    Friend キコF6 As String
    Friend キコF7 As String
    Friend キコF8 As String
    Friend キコF9 As String
    Friend キコF10 As String
    Friend キコF11 As String
    Friend キコF12 As String

    '0.1.442-------------------------
    <Runtime.Serialization.OptionalField(VersionAdded:=4)> Friend キコ上 As String
    ''' <summary>
    ''' These fields are optional, so they are Nothing after loading a stream that does not contain
    ''' them.
    ''' </summary>
    <Runtime.Serialization.OptionalField(VersionAdded:=4)> Friend キコ下 As String
    <Runtime.Serialization.OptionalField(VersionAdded:=4)> Friend キコ左 As String
    <Runtime.Serialization.OptionalField(VersionAdded:=4)> Friend キコ右 As String

    '0.1.442-------------------------
    <Runtime.Serialization.OptionalField(VersionAdded:=4)> Friend グコ矢上 As String
    ''' <summary>
    ''' In this file the グコ group has only these four optional fields. They use the 矢 spelling, as
    ''' the グロ and グシ groups do.
    ''' </summary>
    <Runtime.Serialization.OptionalField(VersionAdded:=4)> Friend グコ矢下 As String
    <Runtime.Serialization.OptionalField(VersionAdded:=4)> Friend グコ矢左 As String
    <Runtime.Serialization.OptionalField(VersionAdded:=4)> Friend グコ矢右 As String

    '0.1.193-------------------------

    '0.1.442-------------------------
    <Runtime.Serialization.OptionalField(VersionAdded:=4)> Friend キシ上 As String
    ''' <summary>
    ''' In this file the キシ group has only these four optional fields, and they are spelled without
    ''' 矢.
    ''' </summary>
    <Runtime.Serialization.OptionalField(VersionAdded:=4)> Friend キシ下 As String
    <Runtime.Serialization.OptionalField(VersionAdded:=4)> Friend キシ左 As String
    <Runtime.Serialization.OptionalField(VersionAdded:=4)> Friend キシ右 As String

    ''' <summary>
    ''' This is the グシ group, with the same suffix set as the キー, グロ and キコ groups. Its values are
    ''' saved and restored like the others.
    ''' </summary>
    Friend グシ0 As String
    Friend グシ1 As String
    Friend グシ2 As String
    Friend グシ3 As String
    Friend グシ4 As String
    Friend グシ5 As String
    Friend グシ6 As String
    Friend グシ7 As String
    Friend グシ8 As String
    Friend グシ9 As String
    Friend グシA As String
    Friend グシB As String
    Friend グシC As String
    Friend グシD As String
    Friend グシE As String
    Friend グシF As String
    Friend グシG As String
    Friend グシH As String
    Friend グシI As String
    Friend グシJ As String
    Friend グシK As String
    Friend グシL As String
    Friend グシM As String
    Friend グシN As String
    Friend グシO As String
    Friend グシP As String
    Friend グシQ As String
    Friend グシR As String
    Friend グシS As String
    Friend グシT As String
    Friend グシU As String
    Friend グシV As String
    Friend グシW As String
    Friend グシX As String
    Friend グシY As String
    Friend グシZ As String
    Friend グシF1 As String
    Friend グシF2 As String
    Friend グシF3 As String
    Friend グシF4 As String
    Friend グシF5 As String
    Friend グシF6 As String
    Friend グシF7 As String
    Friend グシF8 As String
    Friend グシF9 As String
    Friend グシF10 As String
    Friend グシF11 As String
    Friend グシF12 As String

    '0.1.442-------------------------
    <Runtime.Serialization.OptionalField(VersionAdded:=4)> Friend グシ矢上 As String
    ''' <summary>
    ''' These fields are optional and use the 矢 spelling. They load as Nothing from older data, just
    ''' like every other field marked OptionalField in this class.
    ''' </summary>
    <Runtime.Serialization.OptionalField(VersionAdded:=4)> Friend グシ矢下 As String
    <Runtime.Serialization.OptionalField(VersionAdded:=4)> Friend グシ矢左 As String
    <Runtime.Serialization.OptionalField(VersionAdded:=4)> Friend グシ矢右 As String

End Class
