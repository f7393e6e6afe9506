/*
 * Exposes a COM component's record-file object to .NET as NSFileClass, whose members have no
 * managed bodies: each extern member is marked InternalCall, and the runtime forwards the call to
 * the COM object under the dispatch id in its DispId attribute. Getter and setter pairs such as
 * get_Fields and set_Fields share one dispatch id, so reading and writing reach the same COM
 * property. Most arguments are passed by reference with In and Out, so the COM side may write back
 * into the caller's variables. Progress notifications arrive through the __NSFile source interface
 * and surface as the Progress event.
 */
namespace WelraNex
{
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// ComImport makes the runtime create and call the COM class registered under the Guid below
    /// instead of running managed code. FCanCreate marks it creatable, and ClassInterfaceType.None
    /// stops a class interface from being generated. The source-interface string names __NSFile and
    /// ends with the double null the attribute format requires, which is what connects the Progress
    /// event to COM events.
    /// </summary>
    [ComImportAttribute()]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [ComSourceInterfacesAttribute("WelraNex.__NSFile\0\0")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [GuidAttribute("242E2B4E-1A41-4DE1-9809-E37D9B444E08")]
    public class NSFileClass : _NSFile, NSFile, __NSFile_Event
    {
        /// <summary>
        /// set_BookMark and get_BookMark share dispatch id 1745027105, so together they act as one
        /// read/write BookMark property; the setter takes its new value by reference as p0.
        /// </summary>
        [DispIdAttribute(1745027105)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_BookMark([In, Out] ref int p0);
        /// <summary>
        /// IndexerName publishes this get-only indexer under the member name FieldLength, so
        /// this[n] reads through dispatch id 1745027104 for field number n.
        /// </summary>
        [IndexerName("FieldLength")]
        public virtual extern int this[[In] short Number] { [DispId(1745027104), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        
        /// <summary>
        /// get_FieldType reads and set_FieldType writes through the same dispatch id, 1745027103;
        /// Number goes by reference, so the COM side may change the caller's variable.
        /// </summary>
        [DispIdAttribute(1745027103)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern int get_FieldType([In, Out] ref short Number);
        
        /// <summary>
        /// Pairs with get_Position under dispatch id 1745027102.
        /// </summary>
        [DispIdAttribute(1745027102)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_Position([In, Out] ref int p0);
        
        [DispIdAttribute(1745027101)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern short get_GetKeyField([In, Out] ref short Key);
        
        /// <summary>
        /// SortFields travels as a BSTR by reference, so any string the COM side writes back
        /// replaces the caller's variable.
        /// </summary>
        [DispIdAttribute(1610809423)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Sort([In, Out, MarshalAs(UnmanagedType.BStr)] ref string SortFields);
        
        [DispIdAttribute(1610809425)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void AddNew();
        
        [DispIdAttribute(1610809426)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Edit();
        
        /// <summary>
        /// Setter half of the Fields property, sharing dispatch id 1745027100 with get_Fields;
        /// FieldN and the new value p1 are both marshaled as VARIANTs, so any boxed value can be
        /// passed.
        /// </summary>
        [DispIdAttribute(1745027100)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_Fields([In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object p1);
        
        [DispIdAttribute(1610809430)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void KillDB([In, Out] ref bool Confirm);
        
        [DispIdAttribute(1610809431)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void MoveFirst();
        
        /// <summary>
        /// Both names travel as BSTRs by reference, and TableDirectory is marked Optional; the int
        /// result comes straight from the COM side.
        /// </summary>
        [DispIdAttribute(1610809432)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern int OpenFile([In, Out, MarshalAs(UnmanagedType.BStr)] ref string FileName, [In, Out, MarshalAs(UnmanagedType.BStr), Optional()] ref string TableDirectory);
        public virtual extern bool Bof { [DispId(1745027099), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        public virtual extern bool Eof { [DispId(1745027098), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        
        [DispIdAttribute(1610809433)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void MoveNext();
        
        /// <summary>
        /// get_KField and set_KField share dispatch id 1745027097. Offset is optional with a
        /// default of 0, and the result comes back as a VARIANT, so the caller receives a boxed
        /// object and must cast it.
        /// </summary>
        [DispIdAttribute(1745027097)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_KField([In, Out] ref short FieldNo, [In, Out, Optional(), DefaultParameterValue((short)0)] ref short Offset);
        
        /// <summary>
        /// The value to store is the last argument, p2, placed after FieldNo and the optional
        /// Offset.
        /// </summary>
        [DispIdAttribute(1745027097)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_KField([In, Out] ref short FieldNo, [In, Out, Optional(), DefaultParameterValue((short)0)] ref short Offset, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object p2);
        
        [DispIdAttribute(1610809452)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern short Rebuild();
        
        [DispIdAttribute(1610809454)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern bool ReIndex();
        
        /// <summary>
        /// SeekOption is optional and defaults to SeekEnum.adseekfirsteq when omitted; KeyValues is
        /// a VARIANT, so it can carry any boxed value.
        /// </summary>
        [DispIdAttribute(1610809455)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern int SeekKey([In, Out, MarshalAs(UnmanagedType.Struct)] ref object KeyValues, [In, Out, Optional(), DefaultParameterValue(SeekEnum.adseekfirsteq)] ref SeekEnum SeekOption);
        
        [DispIdAttribute(1610809456)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetSpecialSeekKeys();
        
        [DispIdAttribute(1610809459)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Update();
        
        [DispIdAttribute(1610809464)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void MoveLast();
        /// <summary>
        /// Read-only: only a get accessor is declared, under dispatch id 1745027096.
        /// </summary>
        public virtual extern short LastError { [DispId(1745027096), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        
        [DispIdAttribute(1610809465)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void MovePrevious();
        public virtual extern int RecordCount { [DispId(1745027095), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        public virtual extern int FieldCount { [DispId(1745027094), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        
        [DispIdAttribute(1610809466)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void CloseDB();
        
        /// <summary>
        /// Uses the same dispatch id, 1745027100, as set_Fields; both FieldN and the result are
        /// VARIANTs.
        /// </summary>
        [DispIdAttribute(1745027100)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_Fields([In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN);
        
        [DispIdAttribute(1745027093)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_FieldName([In, Out] ref short Number);
        public virtual extern string TableName { [DispId(1745027092), MethodImplAttribute(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        public virtual extern string TableDescripcion { [DispId(1745027091), MethodImplAttribute(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        
        [DispIdAttribute(1610809467)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern double AddToField([In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN, [In, Out] ref double AddValue);
        
        [DispIdAttribute(1610809468)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern double AddToKField([In, Out] ref short Field, [In, Out] ref double AddValue, [In, Out] ref short Offset);
        
        /// <summary>
        /// Getter half of the BookMark pair begun by set_BookMark.
        /// </summary>
        [DispIdAttribute(1745027105)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern int get_BookMark();
        
        [DispIdAttribute(1745027102)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern int get_Position();
        
        [DispIdAttribute(1610809469)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Delete([In, Out] ref int BookMark);
        public virtual extern short EditMode { [DispId(1745027090), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// Index is the only property here that declares both get and set accessors, both under
        /// dispatch id 1745027089; the setter's value is In only.
        /// </summary>
        public virtual extern short Index { [DispId(1745027089), MethodImplAttribute(MethodImplOptions.InternalCall)] get; [param: In] [DispId(1745027089), MethodImplAttribute(MethodImplOptions.InternalCall)] set; }
        
        /// <summary>
        /// Unlike most members, Filter takes its string by value with In only, so changes made on
        /// the COM side never reach the caller; the result is a VARIANT.
        /// </summary>
        [DispIdAttribute(1610809476)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object Filter([In, MarshalAs(UnmanagedType.BStr)] string Parameters);
        
        [DispIdAttribute(1610809478)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern bool HasParens([In, Out, MarshalAs(UnmanagedType.BStr)] ref string TempVar);
        
        /// <summary>
        /// Takes Number by value, unlike get_FieldType and get_FieldName, which pass it by
        /// reference.
        /// </summary>
        [DispIdAttribute(1745027208)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern int get_FieldLengthReg([In] short Number);
        
        [DispIdAttribute(1745027103)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_FieldType([In, Out] ref short Number, [In, Out] ref int p1);
        
        [DispIdAttribute(1610809481)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern double Sum([In, Out, MarshalAs(UnmanagedType.Struct)] ref object NField);
        public virtual extern int GeTLenghtReg { [DispId(1745027207), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        
        [DispIdAttribute(1610809565)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object LinkChild([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Table, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Filter, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN);
        
        [DispIdAttribute(1610809566)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object LinkParent([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Table, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN);
        
        /// <summary>
        /// FieldPosCA and FieldPosCB each pair a getter with a setter on one dispatch id,
        /// 1745027297 and 1745027296 respectively.
        /// </summary>
        [DispIdAttribute(1745027297)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern int get_FieldPosCA([In, Out] ref short Number);
        
        [DispIdAttribute(1745027297)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_FieldPosCA([In, Out] ref short Number, [In, Out] ref int p1);
        
        [DispIdAttribute(1745027296)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern int get_FieldPosCB([In, Out] ref short Number);
        
        [DispIdAttribute(1745027296)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern void set_FieldPosCB([In, Out] ref short Number, [In, Out] ref int p1);
        
        [DispIdAttribute(1745027295)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        public virtual extern short get_GetFieldNum([In, Out, MarshalAs(UnmanagedType.Struct)] ref object FieldN);
        public virtual extern int DeletedRecordCount { [DispId(1745027298), MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        
        [DispIdAttribute(1610809625)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void LockFile([In, Out] ref bool OptionLock);
        
        [DispIdAttribute(1610809673)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern double DatNumeric([In, Out, MarshalAs(UnmanagedType.BStr)] ref string Number_alfa);
        
        [DispIdAttribute(1610809674)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void AuditoriaSave([In, Out, MarshalAs(UnmanagedType.Struct)] ref object DatotoSave, [In, Out, Optional(), MarshalAs(UnmanagedType.BStr)] ref string FileToSave);

        /// <summary>
        /// Managed face of the __NSFile source interface named on the class; handlers receive the
        /// percentage by reference.
        /// </summary>
        public virtual extern event __NSFile_ProgressEventHandler Progress;
    }
}
