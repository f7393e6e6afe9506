/*
 * Declares the COM interface through which MainWindow drives an NSFile table object. OpenFile
 * opens a table file from a directory, and Filter restricts its records by an expression string.
 * MoveFirst, MoveNext and Eof walk the filtered records, RecordCount and get_Fields read them, and
 * CloseDB closes the table.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace WelraNex
{
	[CompilerGenerated]
	[Guid("6E2FB752-45AC-4B16-BAAB-DE57CD8E1140")]
	[ComImport]
	[TypeIdentifier]
	public interface _NSFile
	{
		[DispId(1610809431)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void MoveFirst();

		[DispId(1610809432)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int OpenFile([In][Out][MarshalAs(UnmanagedType.BStr)] ref string FileName, [In][Out][Optional][MarshalAs(UnmanagedType.BStr)] ref string TableDirectory);

		[DispId(1745027098)]
		bool Eof
		{
			[DispId(1745027098)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}

		[DispId(1610809433)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void MoveNext();

		[DispId(1745027095)]
		int RecordCount
		{
			[DispId(1745027095)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}

		[DispId(1610809466)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void CloseDB();

		/// <summary>
		/// Callers pass a field name as a string and cast the returned object, which is the current
		/// record's value for that field.
		/// </summary>
		[DispId(1745027100)]
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_Fields([In][Out][MarshalAs(UnmanagedType.Struct)] ref object FieldN);

		[DispId(1610809476)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object Filter([In][MarshalAs(UnmanagedType.BStr)] string Parameters);
	}
}
