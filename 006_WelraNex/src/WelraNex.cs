/*
 * Declares managed views of two COM interfaces so .NET code can call a component that exposes
 * them, plus a delegate that matches the second interface's single callback. Each member of
 * _NSFile is an InternalCall with no body, and the runtime routes each call to the COM object by
 * its DispId. Most parameters are [In][Out] by reference, so the component can overwrite the
 * caller's variables. Parameterized properties appear as separate get_ and set_ methods that share
 * one DispId, while simple properties use ordinary C# accessors. The __NSFile interface is
 * dispatch-only and has one member, with DispId 1, whose signature the delegate repeats.
 */
using System;
using System.Diagnostics.CodeAnalysis;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;
using WelraNex;
namespace WelraNex
{
	/// <summary>
	/// ComImport with this Guid makes a cast of a COM wrapper to _NSFile query the object for this
	/// interface identifier. No InterfaceType attribute is given, so the runtime's default of a
	/// dual interface applies.
	/// </summary>
	[TypeLibType((short)4304), Guid("6E2FB752-45AC-4B16-BAAB-DE57CD8E1140")]
	[ComImport]
	public interface _NSFile
	{
		/// <summary>
		/// Setter half of the BookMark property: it shares DispId 1745027105 with get_BookMark, and
		/// the new value is passed by reference.
		/// </summary>
		[SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1745027105)]
		void set_BookMark([In][Out] ref int p0);
		/// <summary>
		/// Read through C# indexer syntax; IndexerName publishes it under the name FieldLength. It
		/// is get-only, and Number goes in by value only.
		/// </summary>
		[IndexerName("FieldLength")]
		int this[[In] short Number] { [DispId(1745027104), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }

		/// <summary>
		/// Pairs with set_FieldType, which uses the same DispId 1745027103 and takes the new value
		/// as p1 after Number.
		/// </summary>
		[SpecialName, DispId(1745027103), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int get_FieldType([In][Out] ref short Number);

		/// <summary>
		/// Pairs with get_Position under DispId 1745027102.
		/// </summary>
		[SpecialName, DispId(1745027102), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set_Position([In][Out] ref int p0);

		[SpecialName, DispId(1745027101), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		short get_GetKeyField([In][Out] ref short Key);

		/// <summary>
		/// SortFields is marshaled as a BSTR by reference, so the component may replace the
		/// caller's string.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809423)]
		void Sort([In][Out][MarshalAs(UnmanagedType.BStr)] ref string SortFields);

		[DispId(1610809425), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void AddNew();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809426)]
		void Edit();

		/// <summary>
		/// Both arguments are marshaled as VARIANTs: FieldN selects the field and p1 carries the
		/// value. It shares DispId 1745027100 with get_Fields.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, DispId(1745027100)]
		void set_Fields([In][Out][MarshalAs(UnmanagedType.Struct)] ref object FieldN, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object p1);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809430)]
		void KillDB([In][Out] ref bool Confirm);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809431)]
		void MoveFirst();

		/// <summary>
		/// TableDirectory is marked Optional but, unlike Offset and SeekOption elsewhere, has no
		/// DefaultParameterValue. The int result is returned directly rather than through a ref
		/// argument.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809432)]
		int OpenFile([In][Out][MarshalAs(UnmanagedType.BStr)] ref string FileName, [MarshalAs(UnmanagedType.BStr), In][Optional][Out] ref string TableDirectory);
		bool Bof { [DispId(1745027099), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
		bool Eof { [DispId(1745027098), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809433)]
		void MoveNext();

		/// <summary>
		/// When Offset is omitted, it defaults to 0. The result comes back as a VARIANT. set_KField
		/// shares this DispId and takes the value as its third argument, p2.
		/// </summary>
		[DispId(1745027097), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.Struct)]
		[SpecialName]
		object get_KField([In][Out] ref short FieldNo, [DefaultParameterValue((short)0), In][Optional][Out] ref short Offset);

		[SpecialName, DispId(1745027097), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set_KField([In][Out] ref short FieldNo, [DefaultParameterValue((short)0), Optional, In][Out] ref short Offset, [MarshalAs(UnmanagedType.Struct), In][Out] ref object p2);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809452)]
		short Rebuild();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809454)]
		bool ReIndex();

		/// <summary>
		/// KeyValues travels as a VARIANT. SeekOption defaults to SeekEnum.adseekfirsteq when the
		/// caller leaves it out.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809455)]
		int SeekKey([MarshalAs(UnmanagedType.Struct), In][Out] ref object KeyValues, [DefaultParameterValue(SeekEnum.adseekfirsteq), Optional, In][Out] ref SeekEnum SeekOption);

		[DispId(1610809456), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.BStr)]
		string GetSpecialSeekKeys();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809459)]
		void Update();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809464)]
		void MoveLast();
		short LastError { [DispId(1745027096), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809465)]
		void MovePrevious();
		int RecordCount { [DispId(1745027095), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
		int FieldCount { [DispId(1745027094), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809466)]
		void CloseDB();

		[SpecialName, DispId(1745027100), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.Struct)]
		object get_Fields([In][Out][MarshalAs(UnmanagedType.Struct)] ref object FieldN);

		[return: MarshalAs(UnmanagedType.BStr)]
		[DispId(1745027093), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		string get_FieldName([In][Out] ref short Number);
		string TableName { [DispId(1745027092), MethodImplAttribute(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
		string TableDescripcion { [DispId(1745027091), MethodImplAttribute(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }

		/// <summary>
		/// AddToField picks its field through a VARIANT, while AddToKField takes a short field
		/// number plus an Offset. Both pass AddValue by reference and return a double.
		/// </summary>
		[DispId(1610809467), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		double AddToField([MarshalAs(UnmanagedType.Struct), In][Out] ref object FieldN, [In][Out] ref double AddValue);

		[DispId(1610809468), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		double AddToKField([In][Out] ref short Field, [In][Out] ref double AddValue, [In][Out] ref short Offset);

		[SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1745027105)]
		int get_BookMark();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1745027102), SpecialName]
		int get_Position();

		/// <summary>
		/// The bookmark is the same int type that get_BookMark returns, and it is passed by
		/// reference.
		/// </summary>
		[DispId(1610809469), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void Delete([In][Out] ref int BookMark);
		short EditMode { [DispId(1745027090), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
		/// <summary>
		/// The getter and setter share DispId 1745027089. The setter's value goes in only, and
		/// nothing is written back.
		/// </summary>
		short Index { [DispId(1745027089), MethodImplAttribute(MethodImplOptions.InternalCall)] get; [param: In] [DispId(1745027089), MethodImplAttribute(MethodImplOptions.InternalCall)] set; }

		/// <summary>
		/// Parameters is passed by value with [In] only, so the caller's string is never written
		/// back, unlike the other string arguments. The result is a VARIANT.
		/// </summary>
		[DispId(1610809476), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.Struct)]
		object Filter([In][MarshalAs(UnmanagedType.BStr)] string Parameters);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809478)]
		bool HasParens([In][Out][MarshalAs(UnmanagedType.BStr)] ref string TempVar);

		/// <summary>
		/// Uses its own DispId, 1745027208, separate from the FieldLength indexer's 1745027104.
		/// Number is passed by value.
		/// </summary>
		[SpecialName, DispId(1745027208), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int get_FieldLengthReg([In] short Number);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, DispId(1745027103)]
		void set_FieldType([In][Out] ref short Number, [In][Out] ref int p1);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809481)]
		double Sum([MarshalAs(UnmanagedType.Struct), In][Out] ref object NField);
		int GeTLenghtReg { [DispId(1745027207), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }

		/// <summary>
		/// LinkChild and LinkParent both take a Table BSTR and a FieldN VARIANT by reference, and
		/// both return a VARIANT. LinkChild also takes a Filter string.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809565)][return: MarshalAs(UnmanagedType.Struct)]
		object LinkChild([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Table, [MarshalAs(UnmanagedType.BStr), In][Out] ref string Filter, [MarshalAs(UnmanagedType.Struct), In][Out] ref object FieldN);

		[DispId(1610809566), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.Struct)]
		object LinkParent([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Table, [MarshalAs(UnmanagedType.Struct), In][Out] ref object FieldN);

		/// <summary>
		/// FieldPosCA and FieldPosCB are each a get_/set_ pair sharing one DispId (1745027297 and
		/// 1745027296). The setters take the new value as p1.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1745027297), SpecialName]
		int get_FieldPosCA([In][Out] ref short Number);

		[SpecialName, DispId(1745027297), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set_FieldPosCA([In][Out] ref short Number, [In][Out] ref int p1);

		[SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1745027296)]
		int get_FieldPosCB([In][Out] ref short Number);

		[SpecialName, DispId(1745027296), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set_FieldPosCB([In][Out] ref short Number, [In][Out] ref int p1);

		/// <summary>
		/// FieldN is a VARIANT; the result is narrowed to a short field number.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1745027295), SpecialName]
		short get_GetFieldNum([In][Out][MarshalAs(UnmanagedType.Struct)] ref object FieldN);
		int DeletedRecordCount { [DispId(1745027298), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }

		[DispId(1610809625), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void LockFile([In][Out] ref bool OptionLock);

		[DispId(1610809673), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		double DatNumeric([MarshalAs(UnmanagedType.BStr), In][Out] ref string Number_alfa);

		/// <summary>
		/// DatotoSave is a VARIANT. FileToSave is Optional with no DefaultParameterValue.
		/// </summary>
		[DispId(1610809674), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void AuditoriaSave([In][Out][MarshalAs(UnmanagedType.Struct)] ref object DatotoSave, [MarshalAs(UnmanagedType.BStr), In][Out][Optional] ref string FileToSave);
	}
	/// <summary>
	/// Because this interface is IDispatch-only, calls are made through IDispatch::Invoke by DispId
	/// rather than through a vtable slot.
	/// </summary>
	[ComImport]
	[Guid("878CF854-69D4-45BC-AEE6-BA2EC625687D")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType((short)4240)]
	public interface __NSFile
	{
		/// <summary>
		/// PreserveSig keeps the signature exactly as declared instead of turning a failing HRESULT
		/// into an exception. Percentage is passed by reference, so the callee can change it.
		/// </summary>
		[DispId(1), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType = MethodCodeType.Runtime)]
		void Progress([In][Out] ref int Percentage);
	}
	/// <summary>
	/// This delegate has the same signature as Progress, including the ref int, so a handler can
	/// write back a changed Percentage. ComVisible(false) hides it from COM.
	/// </summary>
	[ComVisible(false)]
	public delegate void __NSFile_ProgressEventHandler([In][Out] ref int Percentage);
}
