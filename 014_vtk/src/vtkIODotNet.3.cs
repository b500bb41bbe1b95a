/*
 * Wraps native SQL schema, SQL query, SQLite database, SQLite query and SLC reader objects in
 * managed classes that hold a native pointer in m_instance. Each instance method follows the same
 * path: it casts the stored pointer to the native class through a Module1 helper, throws
 * ApplicationException when that yields zero, calls one Module1 function with the pointer and any
 * arguments, and converts the result to a managed value. String arguments are copied into
 * unmanaged ANSI buffers that are freed after the native call, and returned char pointers are
 * copied into new managed strings. Construction either creates a fresh native object, adopts an
 * existing pointer, or does nothing.
 */
namespace vtk
{
    /// <summary>
    /// Managed view of a native schema object, described by preambles, tables, and per-table
    /// columns, indices and triggers. Name lookups return int handles, and the other getters take
    /// those handles back, so callers usually get a handle from a name or a count before asking for
    /// details.
    /// </summary>
    public class vtkSQLDatabaseSchema : vtkObject
    {
        /// <summary>
        /// Hides the inherited GetClassName so the class name is read through this type's own cast
        /// of the native pointer.
        /// </summary>
        public unsafe new string GetClassName() {
            // The same cast-and-check opening recurs in every instance method here; a zero result
            // means the wrapped pointer could not be treated as this native class, and the method
            // stops before any native call.
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The returned text is copied by PtrToStringAnsi, so the managed string does not
            // depend on the native buffer afterwards; a zero pointer would come back as null
            // rather than throwing.
            sbyte* text = global::Module1.ma((global::vtkObjectBase*)ptr);
            global::System.IntPtr textPtr = new global::System.IntPtr((void*)text);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(textPtr);
        }

        /// <summary>
        /// Asks the native object for another object of its own kind and wraps it in a new managed
        /// instance.
        /// </summary>
        public unsafe global::vtk.vtkSQLDatabaseSchema NewInstance() {
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkSQLDatabaseSchema* instance = global::Module1.ahw(ptr);
            global::System.IntPtr intPtr = new global::System.IntPtr((void*)instance);
            // The (IntPtr, bool) constructor adopts the pointer without creating another native
            // object; false is passed as bConst.
            return new global::vtk.vtkSQLDatabaseSchema(intPtr, false);
        }

        /// <summary>
        /// Static, so it works on any vtkObject; a null argument fails with NullReferenceException
        /// at GetNativePointer before any native call.
        /// </summary>
        public unsafe static new global::vtk.vtkSQLDatabaseSchema SafeDownCast(global::vtk.vtkObject o) {
            // The argument is first checked through the general vtkObject cast; only a zero result
            // there raises the exception.
            global::vtkObject* ptr = global::Module1.mc((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The result of this second, class-specific cast is wrapped without a zero check, so a
            // failed cast gives a wrapper around a zero pointer, and the failure only surfaces
            // later as the exception from the first instance call on that wrapper.
            global::vtkSQLDatabaseSchema* instance = global::Module1.aht((global::vtkObjectBase*)ptr);
            global::System.IntPtr intPtr = new global::System.IntPtr((void*)instance);
            return new global::vtk.vtkSQLDatabaseSchema(intPtr, false);
        }

        /// <summary>
        /// Maps a preamble name to its int handle; the handle feeds GetPreambleNameFromHandle,
        /// GetPreambleActionFromHandle and GetPreambleBackendFromHandle.
        /// </summary>
        public unsafe  int GetPreambleHandleFromName(string preName) {
            // StringToHGlobalAnsi makes a null-terminated copy in the system ANSI code page, so
            // characters outside that code page may not reach the native side unchanged.
            global::System.IntPtr nameMem = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(preName);
            sbyte* nameStr = (sbyte*)nameMem.ToPointer();
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The native call must finish before the buffer is released, which is why FreeHGlobal
            // comes after it and the result is kept in a local.
            int result = global::Module1.ahy(ptr, nameStr);
            // Frees the unmanaged copy; the pointer handed to native code is valid only for the
            // span of the call above.
            global::System.Runtime.InteropServices.Marshal.FreeHGlobal(nameMem);
            return result;
        }

        /// <summary>
        /// Reverse of GetPreambleHandleFromName; the handle is passed on unchanged, with no range
        /// check on the managed side.
        /// </summary>
        public unsafe  string GetPreambleNameFromHandle(int preHandle) {
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // A zero pointer from native code becomes a null string through PtrToStringAnsi rather
            // than an exception.
            sbyte* text = global::Module1.ahz(ptr, preHandle);
            global::System.IntPtr textPtr = new global::System.IntPtr((void*)text);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(textPtr);
        }

        /// <summary>
        /// Same shape as GetPreambleNameFromHandle, but it reads the action text stored for the
        /// preamble.
        /// </summary>
        public unsafe  string GetPreambleActionFromHandle(int preHandle) {
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* text = global::Module1.aia(ptr, preHandle);
            global::System.IntPtr textPtr = new global::System.IntPtr((void*)text);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(textPtr);
        }

        /// <summary>
        /// Same shape again, returning the backend text of the preamble; callers can compare it
        /// with the backend they target.
        /// </summary>
        public unsafe  string GetPreambleBackendFromHandle(int preHandle) {
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* text = global::Module1.aib(ptr, preHandle);
            global::System.IntPtr textPtr = new global::System.IntPtr((void*)text);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(textPtr);
        }

        /// <summary>
        /// Looks up a table handle by name; table handles are the first argument of every column,
        /// index and trigger getter below.
        /// </summary>
        public unsafe  int GetTableHandleFromName(string tblName) {
            global::System.IntPtr nameMem = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(tblName);
            sbyte* nameStr = (sbyte*)nameMem.ToPointer();
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The int from native code is returned as is, so any sentinel for an unknown name
            // passes straight to the caller.
            int result = global::Module1.aic(ptr, nameStr);
            global::System.Runtime.InteropServices.Marshal.FreeHGlobal(nameMem);
            return result;
        }

        /// <summary>
        /// Turns a table handle back into its name; for example, looping tblHandle from 0 up to
        /// GetNumberOfTables() minus one lists the table names, assuming handles run in that range.
        /// </summary>
        public unsafe  string GetTableNameFromHandle(int tblHandle) {
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* text = global::Module1.aid(ptr, tblHandle);
            global::System.IntPtr textPtr = new global::System.IntPtr((void*)text);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(textPtr);
        }

        /// <summary>
        /// Index handles are scoped to a table, so both names are copied to unmanaged ANSI buffers
        /// before the lookup.
        /// </summary>
        public unsafe  int GetIndexHandleFromName(string tblName, string idxName) {
            global::System.IntPtr tblMem = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(tblName);
            sbyte* tblStr = (sbyte*)tblMem.ToPointer();
            global::System.IntPtr idxMem = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(idxName);
            sbyte* idxStr = (sbyte*)idxMem.ToPointer();
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Both buffers stay alive until the native lookup returns; the two FreeHGlobal calls
            // after it release each allocation once.
            int result = global::Module1.aie(ptr, tblStr, idxStr);
            global::System.Runtime.InteropServices.Marshal.FreeHGlobal(tblMem);
            global::System.Runtime.InteropServices.Marshal.FreeHGlobal(idxMem);
            return result;
        }

        /// <summary>
        /// Needs both the table handle and the index handle, because index handles only have
        /// meaning inside one table.
        /// </summary>
        public unsafe  string GetIndexNameFromHandle(int tblHandle, int idxHandle) {
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* text = global::Module1.aif(ptr, tblHandle, idxHandle);
            global::System.IntPtr textPtr = new global::System.IntPtr((void*)text);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(textPtr);
        }

        /// <summary>
        /// Returns the native index type code as a plain int; no mapping to names happens here.
        /// </summary>
        public unsafe  int GetIndexTypeFromHandle(int tblHandle, int idxHandle) {
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.aig(ptr, tblHandle, idxHandle);
        }

        /// <summary>
        /// Three-level lookup: table, then index in that table, then position of the column name in
        /// that index; GetNumberOfColumnNamesInIndex gives the count for the third handle.
        /// </summary>
        public unsafe  string GetIndexColumnNameFromHandle(int tblHandle, int idxHandle, int cnmHandle) {
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* text = global::Module1.aih(ptr, tblHandle, idxHandle, cnmHandle);
            global::System.IntPtr textPtr = new global::System.IntPtr((void*)text);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(textPtr);
        }

        /// <summary>
        /// Column lookup by table and column name; it uses the same two-buffer pattern as
        /// GetIndexHandleFromName.
        /// </summary>
        public unsafe  int GetColumnHandleFromName(string tblName, string colName) {
            global::System.IntPtr tblMem = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(tblName);
            sbyte* tblStr = (sbyte*)tblMem.ToPointer();
            global::System.IntPtr colMem = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(colName);
            sbyte* colStr = (sbyte*)colMem.ToPointer();
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The result is held while both buffers are freed, so the order of the two FreeHGlobal
            // calls does not matter.
            int result = global::Module1.aii(ptr, tblStr, colStr);
            global::System.Runtime.InteropServices.Marshal.FreeHGlobal(tblMem);
            global::System.Runtime.InteropServices.Marshal.FreeHGlobal(colMem);
            return result;
        }

        /// <summary>
        /// Reads a column name from its table and column handles; GetNumberOfColumnsInTable gives
        /// the count of columns in a table.
        /// </summary>
        public unsafe  string GetColumnNameFromHandle(int tblHandle, int colHandle) {
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* text = global::Module1.aij(ptr, tblHandle, colHandle);
            global::System.IntPtr textPtr = new global::System.IntPtr((void*)text);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(textPtr);
        }

        /// <summary>
        /// Returns the column type as the raw int code from native code.
        /// </summary>
        public unsafe  int GetColumnTypeFromHandle(int tblHandle, int colHandle) {
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.aik(ptr, tblHandle, colHandle);
        }

        /// <summary>
        /// Returns the column size as an int, unchanged from native code.
        /// </summary>
        public unsafe  int GetColumnSizeFromHandle(int tblHandle, int colHandle) {
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.ail(ptr, tblHandle, colHandle);
        }

        /// <summary>
        /// Returns the attribute text of a column as a managed copy, or null when native code
        /// returns a zero pointer.
        /// </summary>
        public unsafe  string GetColumnAttributesFromHandle(int tblHandle, int colHandle) {
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* text = global::Module1.aim(ptr, tblHandle, colHandle);
            global::System.IntPtr textPtr = new global::System.IntPtr((void*)text);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(textPtr);
        }

        /// <summary>
        /// Trigger handle lookup by table and trigger name, following the same buffer handling as
        /// the index and column lookups.
        /// </summary>
        public unsafe  int GetTriggerHandleFromName(string tblName, string trgName) {
            global::System.IntPtr tblMem = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(tblName);
            sbyte* tblStr = (sbyte*)tblMem.ToPointer();
            global::System.IntPtr trgMem = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(trgName);
            sbyte* trgStr = (sbyte*)trgMem.ToPointer();
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            int result = global::Module1.ain(ptr, tblStr, trgStr);
            global::System.Runtime.InteropServices.Marshal.FreeHGlobal(tblMem);
            global::System.Runtime.InteropServices.Marshal.FreeHGlobal(trgMem);
            return result;
        }

        /// <summary>
        /// Reads a trigger name; GetNumberOfTriggersInTable bounds the trigger handles for one
        /// table.
        /// </summary>
        public unsafe  string GetTriggerNameFromHandle(int tblHandle, int trgHandle) {
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* text = global::Module1.aio(ptr, tblHandle, trgHandle);
            global::System.IntPtr textPtr = new global::System.IntPtr((void*)text);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(textPtr);
        }

        /// <summary>
        /// Returns the trigger type as a raw int code.
        /// </summary>
        public unsafe  int GetTriggerTypeFromHandle(int tblHandle, int trgHandle) {
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.aip(ptr, tblHandle, trgHandle);
        }

        /// <summary>
        /// Returns the trigger action text as a managed copy.
        /// </summary>
        public unsafe  string GetTriggerActionFromHandle(int tblHandle, int trgHandle) {
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* text = global::Module1.aiq(ptr, tblHandle, trgHandle);
            global::System.IntPtr textPtr = new global::System.IntPtr((void*)text);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(textPtr);
        }

        /// <summary>
        /// Returns the backend text of a trigger, parallel to GetPreambleBackendFromHandle for
        /// preambles.
        /// </summary>
        public unsafe  string GetTriggerBackendFromHandle(int tblHandle, int trgHandle) {
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* text = global::Module1.air(ptr, tblHandle, trgHandle);
            global::System.IntPtr textPtr = new global::System.IntPtr((void*)text);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(textPtr);
        }

        /// <summary>
        /// Calls into native code to reset the schema; any handles or counts read earlier should be
        /// fetched again afterwards rather than reused.
        /// </summary>
        public unsafe  void Reset() {
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.ais(ptr);
        }

        /// <summary>
        /// Count of preambles, read directly from native code each call; nothing is cached on the
        /// managed side.
        /// </summary>
        public unsafe  int GetNumberOfPreambles() {
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.ait(ptr);
        }

        /// <summary>
        /// Count of tables, also read fresh each time, so it reflects additions or a Reset made
        /// between calls.
        /// </summary>
        public unsafe  int GetNumberOfTables() {
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.aiu(ptr);
        }

        /// <summary>
        /// Number of columns in one table; the table handle is passed through without validation.
        /// </summary>
        public unsafe  int GetNumberOfColumnsInTable(int tblHandle) {
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.aiv(ptr, tblHandle);
        }

        /// <summary>
        /// Number of indices in one table, bounding the idxHandle values for that table.
        /// </summary>
        public unsafe  int GetNumberOfIndicesInTable(int tblHandle) {
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.aiw(ptr, tblHandle);
        }

        /// <summary>
        /// Number of column names in one index of one table, bounding the cnmHandle argument of
        /// GetIndexColumnNameFromHandle.
        /// </summary>
        public unsafe  int GetNumberOfColumnNamesInIndex(int tblHandle, int idxHandle) {
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.aix(ptr, tblHandle, idxHandle);
        }

        /// <summary>
        /// Number of triggers in one table, bounding the trgHandle values for that table.
        /// </summary>
        public unsafe  int GetNumberOfTriggersInTable(int tblHandle) {
            global::vtkSQLDatabaseSchema* ptr = global::Module1.aht((global::vtkObjectBase*)((global::vtk.vtkSQLDatabaseSchema)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.aiy(ptr, tblHandle);
        }

        /// <summary>
        /// Creates a new native schema object; base(false) sets up the wrapper first, and the
        /// native pointer is attached afterwards.
        /// </summary>
        public unsafe vtkSQLDatabaseSchema()  : base(false) {
            // The flag records whether the native pointer was attached; it is set only after
            // SetNativePointer returns.
            bool flag = false;
            try {
                // If the native factory or SetNativePointer throws, the flag stays false and the
                // finally block below runs.
                this.SetNativePointer(new global::System.IntPtr((void*)global::Module1.ahx()));
                flag = true;
            } finally {
                // On failure the partly built wrapper is disposed through the base class before
                // the exception leaves the constructor.
                if (!flag) {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Forwards donothing to the base constructor and creates no native object here.
        /// </summary>
        public vtkSQLDatabaseSchema([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing)  : base(donothing) {
        }

        /// <summary>
        /// Wraps an existing native pointer; NewInstance and SafeDownCast reach this constructor
        /// with bConst set to false.
        /// </summary>
        public vtkSQLDatabaseSchema(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst)  : base(native, bConst) {
        }

        private void DestroyManaged() {
        }

        /// <summary>
        /// Standard dispose pattern: managed cleanup runs only when disposing is true, while the
        /// finalizer path goes straight to the base.
        /// </summary>
        protected override void Dispose([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            if (disposing) {
                try {
                    this.DestroyManaged();
                } finally {
                    // In finally, so the base release still happens even if DestroyManaged throws.
                    base.Dispose(true);
                }
            } else {
                // Finalizer path: only the base handles the native side, since other managed
                // objects may already be collected.
                base.Dispose(disposing);
            }
        }
    }
    /// <summary>
    /// Managed wrapper for a native SQL query object derived from vtkRowQuery, adding string
    /// escaping on top of the inherited row-query members.
    /// </summary>
    public class vtkSQLQuery : vtkRowQuery
    {
        /// <summary>
        /// Hides the inherited GetClassName and reads the name through this class's own pointer
        /// cast.
        /// </summary>
        public unsafe new string GetClassName() {
            global::vtkSQLQuery* ptr = global::Module1.ajf((global::vtkObjectBase*)((global::vtk.vtkSQLQuery)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* text = global::Module1.ma((global::vtkObjectBase*)ptr);
            global::System.IntPtr textPtr = new global::System.IntPtr((void*)text);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(textPtr);
        }

        /// <summary>
        /// Creates another native object of the same kind through the existing instance and wraps
        /// it with bConst false.
        /// </summary>
        public unsafe global::vtk.vtkSQLQuery NewInstance() {
            global::vtkSQLQuery* ptr = global::Module1.ajf((global::vtkObjectBase*)((global::vtk.vtkSQLQuery)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkSQLQuery* instance = global::Module1.ajg(ptr);
            global::System.IntPtr intPtr = new global::System.IntPtr((void*)instance);
            return new global::vtk.vtkSQLQuery(intPtr, false);
        }

        /// <summary>
        /// Escapes src through native code; addSurroundingQuotes is marshaled as a one-byte bool to
        /// match the native signature.
        /// </summary>
        public unsafe  string EscapeString(string src, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool addSurroundingQuotes) {
            // The source text is copied to an unmanaged ANSI buffer that must outlive the native
            // escape call.
            global::System.IntPtr srcMem = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(src);
            sbyte* srcStr = (sbyte*)srcMem.ToPointer();
            global::vtkSQLQuery* ptr = global::Module1.ajf((global::vtkObjectBase*)((global::vtk.vtkSQLQuery)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The escaped text comes back as a separate native pointer that is read after the
            // source buffer is freed, so it has to live in storage apart from that buffer.
            sbyte* escaped = global::Module1.ajh(ptr, srcStr, addSurroundingQuotes);
            // The source buffer is released before the result is converted; the escaped pointer is
            // still read afterwards.
            global::System.Runtime.InteropServices.Marshal.FreeHGlobal(srcMem);
            global::System.IntPtr escapedPtr = new global::System.IntPtr((void*)escaped);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(escapedPtr);
        }

        /// <summary>
        /// Builds a wrapper around a freshly created native query; construction failure disposes
        /// the wrapper through the same flag pattern as the schema constructor.
        /// </summary>
        public unsafe vtkSQLQuery()  : base(false) {
            bool flag = false;
            try {
                // The pointer from the native factory is attached here; an exception at this point
                // leaves the flag false.
                this.SetNativePointer(new global::System.IntPtr((void*)global::Module1.qe()));
                flag = true;
            } finally {
                if (!flag) {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Pass-through constructor used when the base should not create a native object.
        /// </summary>
        public vtkSQLQuery([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing)  : base(donothing) {
        }

        /// <summary>
        /// Adopts an existing native query pointer; NewInstance uses this path.
        /// </summary>
        public vtkSQLQuery(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst)  : base(native, bConst) {
        }

        private void DestroyManaged() {
        }

        /// <summary>
        /// Managed cleanup then base release when disposing; only base release on the finalizer
        /// path.
        /// </summary>
        protected override void Dispose([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            if (disposing) {
                try {
                    this.DestroyManaged();
                } finally {
                    base.Dispose(true);
                }
            } else {
                base.Dispose(disposing);
            }
        }
    }
    /// <summary>
    /// Managed wrapper for a native SQLite database object, built on vtkSQLDatabase, with
    /// class-name, instance-creation and downcast helpers.
    /// </summary>
    public class vtkSQLiteDatabase : vtkSQLDatabase
    {
        /// <summary>
        /// Hides the inherited GetClassName, using this class's own cast before reading the name.
        /// </summary>
        public unsafe new string GetClassName() {
            global::vtkSQLiteDatabase* ptr = global::Module1.aiz((global::vtkObjectBase*)((global::vtk.vtkSQLiteDatabase)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* text = global::Module1.ma((global::vtkObjectBase*)ptr);
            global::System.IntPtr textPtr = new global::System.IntPtr((void*)text);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(textPtr);
        }

        /// <summary>
        /// Makes another native SQLite database object from this one and wraps it with bConst
        /// false.
        /// </summary>
        public unsafe global::vtk.vtkSQLiteDatabase NewInstance() {
            global::vtkSQLiteDatabase* ptr = global::Module1.aiz((global::vtkObjectBase*)((global::vtk.vtkSQLiteDatabase)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkSQLiteDatabase* instance = global::Module1.aja(ptr);
            global::System.IntPtr intPtr = new global::System.IntPtr((void*)instance);
            return new global::vtk.vtkSQLiteDatabase(intPtr, false);
        }

        /// <summary>
        /// Takes any vtkObject and wraps the result of the class-specific cast; only the first,
        /// general cast is checked for zero here.
        /// </summary>
        public unsafe static new global::vtk.vtkSQLiteDatabase SafeDownCast(global::vtk.vtkObject o) {
            global::vtkObject* ptr = global::Module1.mc((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkSQLiteDatabase* instance = global::Module1.aiz((global::vtkObjectBase*)ptr);
            global::System.IntPtr intPtr = new global::System.IntPtr((void*)instance);
            return new global::vtk.vtkSQLiteDatabase(intPtr, false);
        }

        /// <summary>
        /// Creates a native SQLite database and attaches it, disposing the wrapper through the base
        /// if attaching fails.
        /// </summary>
        public unsafe vtkSQLiteDatabase()  : base(false) {
            bool flag = false;
            try {
                this.SetNativePointer(new global::System.IntPtr((void*)global::Module1.ajb()));
                flag = true;
            } finally {
                if (!flag) {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Forwards donothing to vtkSQLDatabase without creating a native object.
        /// </summary>
        public vtkSQLiteDatabase([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing)  : base(donothing) {
        }

        /// <summary>
        /// Adopts an existing native pointer; used by NewInstance and SafeDownCast.
        /// </summary>
        public vtkSQLiteDatabase(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst)  : base(native, bConst) {
        }

        private void DestroyManaged() {
        }

        /// <summary>
        /// When disposing, base.Dispose(true) runs in a finally block; otherwise the base gets
        /// false.
        /// </summary>
        protected override void Dispose([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            if (disposing) {
                try {
                } finally {
                    base.Dispose(true);
                }
            } else {
                base.Dispose(disposing);
            }
        }
    }
    /// <summary>
    /// Managed wrapper for a native SQLite query, built on the vtkSQLQuery wrapper above and
    /// inheriting EscapeString from it.
    /// </summary>
    public class vtkSQLiteQuery : vtkSQLQuery
    {
        /// <summary>
        /// Reads the class name through this class's own cast, hiding vtkSQLQuery.GetClassName.
        /// </summary>
        public unsafe new string GetClassName() {
            global::vtkSQLiteQuery* ptr = global::Module1.ajc((global::vtkObjectBase*)((global::vtk.vtkSQLiteQuery)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* text = global::Module1.ma((global::vtkObjectBase*)ptr);
            global::System.IntPtr textPtr = new global::System.IntPtr((void*)text);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(textPtr);
        }

        /// <summary>
        /// Declared new because vtkSQLQuery already has a NewInstance returning vtkSQLQuery; this
        /// one returns the SQLite query type.
        /// </summary>
        public unsafe new global::vtk.vtkSQLiteQuery NewInstance() {
            global::vtkSQLiteQuery* ptr = global::Module1.ajc((global::vtkObjectBase*)((global::vtk.vtkSQLiteQuery)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkSQLiteQuery* instance = global::Module1.ajd(ptr);
            global::System.IntPtr intPtr = new global::System.IntPtr((void*)instance);
            return new global::vtk.vtkSQLiteQuery(intPtr, false);
        }

        /// <summary>
        /// Static downcast from any vtkObject; a null argument throws NullReferenceException, and a
        /// zero general cast throws ApplicationException.
        /// </summary>
        public unsafe static new global::vtk.vtkSQLiteQuery SafeDownCast(global::vtk.vtkObject o) {
            global::vtkObject* ptr = global::Module1.mc((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkSQLiteQuery* instance = global::Module1.ajc((global::vtkObjectBase*)ptr);
            global::System.IntPtr intPtr = new global::System.IntPtr((void*)instance);
            return new global::vtk.vtkSQLiteQuery(intPtr, false);
        }

        /// <summary>
        /// Creates a native SQLite query; if attaching the pointer fails, the wrapper is disposed
        /// before the exception propagates.
        /// </summary>
        public unsafe vtkSQLiteQuery()  : base(false) {
            bool flag = false;
            try {
                this.SetNativePointer(new global::System.IntPtr((void*)global::Module1.aje()));
                flag = true;
            } finally {
                if (!flag) {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Pass-through to the vtkSQLQuery donothing constructor, so no native object is created at
        /// either level.
        /// </summary>
        public vtkSQLiteQuery([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing)  : base(donothing) {
        }

        /// <summary>
        /// Adopts an existing native SQLite query pointer with the given bConst.
        /// </summary>
        public vtkSQLiteQuery(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst)  : base(native, bConst) {
        }

        private void DestroyManaged() {
        }

        /// <summary>
        /// Base release with true when disposing, with false on the finalizer path.
        /// </summary>
        protected override void Dispose([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            if (disposing) {
                try {
                } finally {
                    base.Dispose(true);
                }
            } else {
                base.Dispose(disposing);
            }
        }
    }
    /// <summary>
    /// Managed wrapper for a native SLC reader derived from vtkImageReader2, with the same
    /// class-name, instance and downcast helpers as the classes above.
    /// </summary>
    public class vtkSLCReader : vtkImageReader2
    {
        /// <summary>
        /// Hides the inherited GetClassName and reads it through the reader-specific cast.
        /// </summary>
        public unsafe new string GetClassName() {
            global::vtkSLCReader* ptr = global::Module1.aji((global::vtkObjectBase*)((global::vtk.vtkSLCReader)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* text = global::Module1.ma((global::vtkObjectBase*)ptr);
            global::System.IntPtr textPtr = new global::System.IntPtr((void*)text);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(textPtr);
        }

        /// <summary>
        /// Creates another native reader of the same kind and wraps it with bConst false.
        /// </summary>
        public unsafe global::vtk.vtkSLCReader NewInstance() {
            global::vtkSLCReader* ptr = global::Module1.aji((global::vtkObjectBase*)((global::vtk.vtkSLCReader)this).m_instance.ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkSLCReader* instance = global::Module1.ajj(ptr);
            global::System.IntPtr intPtr = new global::System.IntPtr((void*)instance);
            return new global::vtk.vtkSLCReader(intPtr, false);
        }

        /// <summary>
        /// Static downcast; the class-specific cast result is wrapped even when it is zero, so
        /// misuse shows up on the first instance call.
        /// </summary>
        public unsafe static new global::vtk.vtkSLCReader SafeDownCast(global::vtk.vtkObject o) {
            global::vtkObject* ptr = global::Module1.mc((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (0 == (nint)ptr) {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkSLCReader* instance = global::Module1.aji((global::vtkObjectBase*)ptr);
            global::System.IntPtr intPtr = new global::System.IntPtr((void*)instance);
            return new global::vtk.vtkSLCReader(intPtr, false);
        }

        /// <summary>
        /// Creates a native SLC reader and attaches it, using the flag so a failed attach disposes
        /// the wrapper.
        /// </summary>
        public unsafe vtkSLCReader()  : base(false) {
            bool flag = false;
            try {
                this.SetNativePointer(new global::System.IntPtr((void*)global::Module1.ajk()));
                flag = true;
            } finally {
                if (!flag) {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Forwards donothing to vtkImageReader2 without creating a native reader.
        /// </summary>
        public vtkSLCReader([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing)  : base(donothing) {
        }

        /// <summary>
        /// Wraps an existing native reader pointer, as NewInstance and SafeDownCast do.
        /// </summary>
        public vtkSLCReader(global::System.IntPtr native, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst)  : base(native, bConst) {
        }

        private void DestroyManaged() {
        }

        /// <summary>
        /// Disposing path releases through the base with true; the finalizer path passes false.
        /// </summary>
        protected override void Dispose([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
            if (disposing) {
                try {
                } finally {
                    base.Dispose(true);
                }
            } else {
                base.Dispose(disposing);
            }
        }
    }
}
