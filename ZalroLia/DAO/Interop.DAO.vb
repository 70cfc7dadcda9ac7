' Declares the COM interfaces that managed code uses to reach a DAO database engine. From
' _DBEngine, OpenDatabase returns a Database directly, and CompactDatabase works on database files
' by name. The Workspaces property leads to a Workspace, then its Databases, then a Database,
' whose TableDefs collection yields TableDef items and supports enumeration. Each member is bound
' to the COM object by its DispId and each interface by its Guid, so these identifiers must match
' the engine's type library, while the order of members carries no meaning.
Imports ZalroLia
Imports System.Reflection
Imports System.Runtime.InteropServices

Namespace Global.DAO

	''' <summary>
	''' DefaultMember and DispId 0 both name TableDefs, so a late-bound default access on a Database
	''' resolves to its table collection.
	''' </summary>
	<ComImport(), _
	 DefaultMember("TableDefs"), _
	 Guid("00000071-0000-0010-8000-00AA006D2EA4"), _
	 TypeIdentifier()> _
	Public Interface Database
		Inherits _DAO

		<DispId(0)> _
		ReadOnly Property TableDefs() As <MarshalAs(UnmanagedType.Interface)> DAO.TableDefs

		<DispId(1610809358)> _
		Sub Close()

	End Interface

	<ComImport(), _
	 Guid("00000073-0000-0010-8000-00AA006D2EA4"), _
	 TypeIdentifier()> _
	Public Interface Databases
		Inherits _Collection

		''' <summary>
		''' Index is marshaled as a VARIANT (UnmanagedType.Struct), so callers may pass either a
		''' position number or a member name, both of which DAO collections accept.
		''' </summary>
		<DispId(0)> _
		Default ReadOnly Property Item(<[In](), MarshalAs(UnmanagedType.Struct)> ByVal Index As Object) As <MarshalAs(UnmanagedType.Interface)> DAO.Database

	End Interface

	<ComImport(), _
	 Guid("0000004B-0000-0010-8000-00AA006D2EA4"), _
	 TypeIdentifier()> _
	Public Interface TableDefs
		Inherits _DynaCollection

		''' <summary>
		''' DispId -4 is the standard COM enumerator id; the custom marshaler wraps the returned
		''' IEnumVARIANT as a .NET IEnumerator, which is what lets For Each walk the TableDefs.
		''' </summary>
		<DispId(-4)> _
		Function GetEnumerator() As <MarshalAs(UnmanagedType.CustomMarshaler, MarshalType:="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")> IEnumerator

		<DispId(0)> _
		Default ReadOnly Property Item(<[In](), MarshalAs(UnmanagedType.Struct)> ByVal Index As Object) As <MarshalAs(UnmanagedType.Interface)> DAO.TableDef

	End Interface

	<ComImport(), _
	 Guid("00000039-0000-0010-8000-00AA006D2EA4"), _
	 TypeIdentifier(), _
	 DefaultMember("Databases")> _
	Public Interface Workspace
		Inherits _DAO

		<DispId(0)> _
		ReadOnly Property Databases() As <MarshalAs(UnmanagedType.Interface)> DAO.Databases

	End Interface

	<ComImport(), _
	 Guid("0000003B-0000-0010-8000-00AA006D2EA4"), _
	 TypeIdentifier()> _
	Public Interface Workspaces
		Inherits _DynaCollection

		<DispId(0)> _
		Default ReadOnly Property Item(<[In](), MarshalAs(UnmanagedType.Struct)> ByVal Index As Object) As <MarshalAs(UnmanagedType.Interface)> DAO.Workspace

	End Interface

	<ComImport(), _
	 DefaultMember("Workspaces"), _
	 Guid("00000021-0000-0010-8000-00AA006D2EA4"), _
	 TypeIdentifier()> _
	Public Interface _DBEngine
		Inherits _DAO

		<DispId(0)> _
		ReadOnly Property Workspaces() As <MarshalAs(UnmanagedType.Interface)> DAO.Workspaces

		''' <summary>
		''' The three optional parameters are VARIANTs; when a caller omits one, a missing-value
		''' variant is sent and DAO applies its own default, while both file names travel as BSTR.
		''' </summary>
		<DispId(1610809354)> _
		Sub CompactDatabase(<[In](), MarshalAs(UnmanagedType.BStr)> ByVal SrcName As String, <[In](), MarshalAs(UnmanagedType.BStr)> ByVal DstName As String, <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal DstLocale As Object, <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal Options As Object, <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal SrcLocale As Object)

		''' <summary>
		''' [ReadOnly] is bracketed because ReadOnly is a Visual Basic keyword; the result is the
		''' same Database interface declared above.
		''' </summary>
		<DispId(1610809358)> _
		Function OpenDatabase(<[In](), MarshalAs(UnmanagedType.BStr)> ByVal Name As String, <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal Options As Object, <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal [ReadOnly] As Object, <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal Connect As Object) As <MarshalAs(UnmanagedType.Interface)> DAO.Database

	End Interface
End Namespace
