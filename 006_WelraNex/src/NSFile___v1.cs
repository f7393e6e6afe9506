/*
 * Declares a COM-imported interface through which managed code drives a record-oriented table
 * object. Its members cover opening a file, moving a cursor across records, reading and writing
 * fields, seeking by key, and maintenance such as rebuilding and reindexing. The implementation
 * comes from the COM type identified by the Guid; nothing here has a managed body. Paired
 * get_/set_ methods that share a DispId are the two accessors of one COM property, declared as
 * methods because they take arguments. Most parameters are by reference, so the COM side may write
 * values back into the caller's variables.
 */
namespace WelraNex
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security;

    /// <summary>
    /// No InterfaceType attribute is given, so the interface is treated as dual and its declaration
    /// order fixes the vtable slots. Moving, inserting or removing a member would shift every later
    /// call onto a different native method. FHidden only hides the type in type-library browsers.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden), Guid("CBE7C76F-1F7D-4482-AD04-6CE65909BE9D")]
    public interface NSFile___v1
    {
        /// <summary>
        /// set_BookMark and get_BookMark, further down, share DispId 0x68040021 and together form
        /// one property, with the new value passed by reference.
        /// </summary>
        [DispId(0x68040021), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_BookMark([In, Out] ref int p0);
        /// <summary>
        /// IndexerName exposes this read-only indexer to COM under the name FieldLength, taking one
        /// short argument.
        /// </summary>
        [DispId(0x68040020), IndexerName("FieldLength")]
        int this[[In] short Number] { [DispId(0x68040020)] get; }
        /// <summary>
        /// This accessor pairs with set_FieldType, further down, under DispId 0x6804001F.
        /// </summary>
        [DispId(0x6804001F), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        int get_FieldType([In, Out] ref short Number);
        [DispId(0x6804001E), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_Position([In, Out] ref int p0);
        [DispId(0x6804001D), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        short get_GetKeyField([In, Out] ref short Key);
        [DispId(0x6003004F)]
        void Sort([In, Out, MarshalAs(UnmanagedType.BStr)] ref string SortFields);
        [DispId(0x60030051)]
        void AddNew();
        [DispId(0x60030052)]
        void Edit();
        /// <summary>
        /// This accessor pairs with get_Fields under DispId 0x6804001C. FieldN and the value are
        /// both VARIANTs (UnmanagedType.Struct), so neither has a fixed managed type.
        /// </summary>
        [DispId(0x6804001C), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_Fields([In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object p1);
        [DispId(0x60030056)]
        void KillDB([In, Out] ref bool Confirm);
        [DispId(0x60030057)]
        void MoveFirst();
        [DispId(0x60030058)]
        int OpenFile([In, Out, MarshalAs(UnmanagedType.BStr)] ref string FileName, [Optional, In, Out, MarshalAs(UnmanagedType.BStr)] ref string TableDirectory);
        [DispId(0x6804001B)]
        bool Bof { [DispId(0x6804001B)] get; }
        [DispId(0x6804001A)]
        bool Eof { [DispId(0x6804001A)] get; }
        [DispId(0x60030059)]
        void MoveNext();
        [DispId(0x68040019), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_KField([In, Out] ref short FieldNo, [Optional, In, Out, DefaultParameterValue((short) 0)] ref short Offset);
        [DispId(0x68040019), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_KField([In, Out] ref short FieldNo, [Optional, In, Out, DefaultParameterValue((short) 0)] ref short Offset, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object p2);
        [DispId(0x6003006C)]
        short Rebuild();
        [DispId(0x6003006E)]
        bool ReIndex();
        /// <summary>
        /// When SeekOption is omitted it defaults to SeekEnum.adseekfirsteq, and KeyValues travels
        /// as a VARIANT.
        /// </summary>
        [DispId(0x6003006F)]
        int SeekKey([In, Out, MarshalAs(UnmanagedType.Struct)] ref object KeyValues, [Optional, In, Out, DefaultParameterValue(SeekEnum.adseekfirsteq)] ref SeekEnum SeekOption);
        [DispId(0x60030070)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetSpecialSeekKeys();
        [DispId(0x60030073)]
        void Update();
        [DispId(0x60030078)]
        void MoveLast();
        [DispId(0x68040018)]
        short LastError { [DispId(0x68040018)] get; }
        [DispId(0x60030079)]
        void MovePrevious();
        [DispId(0x68040017)]
        int RecordCount { [DispId(0x68040017)] get; }
        [DispId(0x68040016)]
        int FieldCount { [DispId(0x68040016)] get; }
        [DispId(0x6003007A)]
        void CloseDB();
        [DispId(0x6804001C), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Fields([In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN);
        [DispId(0x68040015), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_FieldName([In, Out] ref short Number);
        [DispId(0x68040014)]
        string TableName { [DispId(0x68040014)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0x68040013)]
        string TableDescripcion { [DispId(0x68040013)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0x6003007B)]
        double AddToField([In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN, [In, Out] ref double AddValue);
        [DispId(0x6003007C)]
        double AddToKField([In, Out] ref short Field, [In, Out] ref double AddValue, [In, Out] ref short Offset);
        [DispId(0x68040021), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        int get_BookMark();
        /// <summary>
        /// This accessor pairs with set_Position under DispId 0x6804001E, just as get_BookMark
        /// pairs with set_BookMark.
        /// </summary>
        [DispId(0x6804001E), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        int get_Position();
        [DispId(0x6003007D)]
        void Delete([In, Out] ref int BookMark);
        [DispId(0x68040012)]
        short EditMode { [DispId(0x68040012)] get; }
        /// <summary>
        /// Index is the only property in this interface declared with both a getter and a setter
        /// inline, and its setter takes the value by value.
        /// </summary>
        [DispId(0x68040011)]
        short Index { [DispId(0x68040011)] get; [DispId(0x68040011)] [param: In] set; }
        [DispId(0x60030084)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object Filter([In, MarshalAs(UnmanagedType.BStr)] string Parameters);
        [DispId(0x60030086)]
        bool HasParens([In, Out, MarshalAs(UnmanagedType.BStr)] ref string TempVar);
        [DispId(0x68040088), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        int get_FieldLengthReg([In] short Number);
        [DispId(0x6804001F), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_FieldType([In, Out] ref short Number, [In, Out] ref int p1);
        [DispId(0x60030089)]
        double Sum([In, Out, MarshalAs(UnmanagedType.Struct)] ref object NField);
        [DispId(0x68040087)]
        int GeTLenghtReg { [DispId(0x68040087)] get; }
        [DispId(0x600300DD)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object LinkChild([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Table, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filter, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN);
        [DispId(0x600300DE)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object LinkParent([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Table, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN);
        [DispId(0x680400E1), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        int get_FieldPosCA([In, Out] ref short Number);
        [DispId(0x680400E1), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_FieldPosCA([In, Out] ref short Number, [In, Out] ref int p1);
        [DispId(0x680400E0), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        int get_FieldPosCB([In, Out] ref short Number);
        [DispId(0x680400E0), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_FieldPosCB([In, Out] ref short Number, [In, Out] ref int p1);
        [DispId(0x680400DF), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        short get_GetFieldNum([In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN);
        [DispId(0x680400E2)]
        int DeletedRecordCount { [DispId(0x680400E2)] get; }
        [DispId(0x60030119)]
        void LockFile([In, Out] ref bool OptionLock);
        [DispId(0x60030149)]
        double DatNumeric([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Number_alfa);
        [DispId(0x6003014A)]
        void AuditoriaSave([In, Out, MarshalAs(UnmanagedType.Struct)] ref object DatotoSave, [Optional, In, Out, MarshalAs(UnmanagedType.BStr)] ref string FileToSave);
    }
}
