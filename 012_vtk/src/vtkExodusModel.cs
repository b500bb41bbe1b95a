/*
 * Wraps a native Exodus model object for managed callers. The instance holds a native pointer in
 * m_instance, and each public method that works on the model converts that pointer through
 * Module1.amn and throws ApplicationException on a null result before forwarding its arguments to
 * a matching Module1 entry point. Argument wrappers such as grids, id arrays and metadata are
 * converted and null-checked the same way. String arguments are placed in unmanaged ANSI buffers
 * from StringToHGlobalAnsi, which are released with FreeHGlobal after the native call. Native
 * pointers that come back are wrapped in new managed objects built with bConst false.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {
    public class vtkExodusModel : vtkObject {
        /// <summary>
        /// Returns the class name as a managed string. Marshal.PtrToStringAnsi reads the char
        /// pointer returned by Module1.hq as a null-terminated ANSI string and builds a new string
        /// from it. It does not free the native memory.
        /// </summary>
        public unsafe string GetClassName() {
            // The conversion is done again on every call, so m_instance is checked as it is at
            // that moment. A null result stops the call with ApplicationException before any
            // native call runs.
            global::vtkExodusModel* nativeModel = Module1.amn((global::vtkObjectBase*)m_instance.ToPointer());
            if (nativeModel == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* value = Module1.hq((global::vtkObjectBase*)nativeModel);
            IntPtr ptr = new IntPtr((void*)value);
            return Marshal.PtrToStringAnsi(ptr);
        }

        /// <summary>
        /// Passes the converted model to Module1.amo and wraps the returned pointer in a new
        /// vtkExodusModel with bConst false. The result is a separate wrapper from this one.
        /// </summary>
        public unsafe vtkExodusModel NewInstance() {
            global::vtkExodusModel* nativeModel = Module1.amn((global::vtkObjectBase*)m_instance.ToPointer());
            if (nativeModel == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkExodusModel* value = Module1.amo(nativeModel);
            IntPtr ptr = new IntPtr((void*)value);
            return new vtkExodusModel(ptr, false);
        }

        /// <summary>
        /// Static conversion of any vtkObject wrapper. The native pointer of o goes through
        /// Module1.hi, is checked for null, then goes through Module1.amn, and the result is
        /// wrapped with bConst false. A null o throws NullReferenceException at GetNativePointer.
        /// </summary>
        public new unsafe static vtkExodusModel SafeDownCast(vtkObject o) {
            global::vtkObject* nativeObject = Module1.hi((global::vtkObjectBase*)o.GetNativePointer().ToPointer());
            if (nativeObject == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkExodusModel* value = Module1.amn((global::vtkObjectBase*)nativeObject);
            IntPtr ptr = new IntPtr((void*)value);
            return new vtkExodusModel(ptr, false);
        }

        /// <summary>
        /// Forwards fid and compute_word_size unchanged to Module1.amr and returns its integer as
        /// is, without interpreting it.
        /// </summary>
        public unsafe int SetGlobalInformation(int fid, int compute_word_size) {
            global::vtkExodusModel* nativeModel = Module1.amn((global::vtkObjectBase*)m_instance.ToPointer());
            if (nativeModel == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.amr(nativeModel, fid, compute_word_size);
        }

        /// <summary>
        /// Both names are marshalled into unmanaged ANSI buffers before the model pointer is
        /// checked. They are then passed with numComponents to Module1.ams, and that result is what
        /// the method returns.
        /// </summary>
        public unsafe int AddUGridElementVariable(string ugridVarName, string origName, int numComponents) {
            sbyte* ptr = (sbyte*)Marshal.StringToHGlobalAnsi(ugridVarName).ToPointer();
            sbyte* ptr2 = (sbyte*)Marshal.StringToHGlobalAnsi(origName).ToPointer();
            global::vtkExodusModel* nativeModel = Module1.amn((global::vtkObjectBase*)m_instance.ToPointer());
            if (nativeModel == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            int result = Module1.ams(nativeModel, ptr, ptr2, numComponents);
            // ptr3 and ptr4 wrap the same address. The read-back through ptr3 therefore has to
            // come before FreeHGlobal on ptr4, or it would read memory that has already been
            // released.
            ugridVarName.Remove(0, ugridVarName.Length);
            IntPtr ptr3 = new IntPtr((void*)ptr);
            ugridVarName.Insert(0, Marshal.PtrToStringAnsi(ptr3));
            IntPtr ptr4 = new IntPtr((void*)ptr);
            Marshal.FreeHGlobal(ptr4);
            // The same order applies to origName: ptr5 and ptr6 both wrap ptr2, so the read comes
            // before the free, and each buffer is freed once.
            origName.Remove(0, origName.Length);
            IntPtr ptr5 = new IntPtr((void*)ptr2);
            origName.Insert(0, Marshal.PtrToStringAnsi(ptr5));
            IntPtr ptr6 = new IntPtr((void*)ptr2);
            Marshal.FreeHGlobal(ptr6);
            return result;
        }

        /// <summary>
        /// Single-name counterpart of the element add. It uses one ANSI buffer, passes it to
        /// Module1.amt, then reads it back and frees it in the same order.
        /// </summary>
        public unsafe int RemoveUGridElementVariable(string ugridVarName) {
            sbyte* ptr = (sbyte*)Marshal.StringToHGlobalAnsi(ugridVarName).ToPointer();
            global::vtkExodusModel* nativeModel = Module1.amn((global::vtkObjectBase*)m_instance.ToPointer());
            if (nativeModel == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            int result = Module1.amt(nativeModel, ptr);
            ugridVarName.Remove(0, ugridVarName.Length);
            IntPtr ptr2 = new IntPtr((void*)ptr);
            ugridVarName.Insert(0, Marshal.PtrToStringAnsi(ptr2));
            IntPtr ptr3 = new IntPtr((void*)ptr);
            Marshal.FreeHGlobal(ptr3);
            return result;
        }

        /// <summary>
        /// Uses the same marshalling, read-back and free sequence as AddUGridElementVariable, but
        /// the native call is Module1.amu.
        /// </summary>
        public unsafe int AddUGridNodeVariable(string ugridVarName, string origName, int numComponents) {
            sbyte* ptr = (sbyte*)Marshal.StringToHGlobalAnsi(ugridVarName).ToPointer();
            sbyte* ptr2 = (sbyte*)Marshal.StringToHGlobalAnsi(origName).ToPointer();
            global::vtkExodusModel* nativeModel = Module1.amn((global::vtkObjectBase*)m_instance.ToPointer());
            if (nativeModel == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            int result = Module1.amu(nativeModel, ptr, ptr2, numComponents);
            ugridVarName.Remove(0, ugridVarName.Length);
            IntPtr ptr3 = new IntPtr((void*)ptr);
            ugridVarName.Insert(0, Marshal.PtrToStringAnsi(ptr3));
            IntPtr ptr4 = new IntPtr((void*)ptr);
            Marshal.FreeHGlobal(ptr4);
            origName.Remove(0, origName.Length);
            IntPtr ptr5 = new IntPtr((void*)ptr2);
            origName.Insert(0, Marshal.PtrToStringAnsi(ptr5));
            IntPtr ptr6 = new IntPtr((void*)ptr2);
            Marshal.FreeHGlobal(ptr6);
            return result;
        }

        /// <summary>
        /// Works like RemoveUGridElementVariable, with Module1.amv as the native call.
        /// </summary>
        public unsafe int RemoveUGridNodeVariable(string ugridVarName) {
            sbyte* ptr = (sbyte*)Marshal.StringToHGlobalAnsi(ugridVarName).ToPointer();
            global::vtkExodusModel* nativeModel = Module1.amn((global::vtkObjectBase*)m_instance.ToPointer());
            if (nativeModel == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            int result = Module1.amv(nativeModel, ptr);
            ugridVarName.Remove(0, ugridVarName.Length);
            IntPtr ptr2 = new IntPtr((void*)ptr);
            ugridVarName.Insert(0, Marshal.PtrToStringAnsi(ptr2));
            IntPtr ptr3 = new IntPtr((void*)ptr);
            Marshal.FreeHGlobal(ptr3);
            return result;
        }

        /// <summary>
        /// The grid is converted through Module1.aiw and checked before the model, so a wrapper
        /// that fails that conversion stops the call first. The four integers go to Module1.amw
        /// unchanged and in the given order.
        /// </summary>
        public unsafe int SetLocalInformation(vtkUnstructuredGrid ugrid, int fid, int timeStep, int newGeometry, int compute_word_size) {
            global::vtkUnstructuredGrid* nativeGrid = Module1.aiw((global::vtkObjectBase*)ugrid.GetNativePointer().ToPointer());
            if (nativeGrid == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkExodusModel* nativeModel = Module1.amn((global::vtkObjectBase*)m_instance.ToPointer());
            if (nativeModel == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.amw(nativeModel, nativeGrid, fid, timeStep, newGeometry, compute_word_size);
        }

        /// <summary>
        /// Static method that needs only a grid and no model instance. It converts the grid with
        /// Module1.aiw and returns the integer from Module1.amx.
        /// </summary>
        public unsafe static int HasMetadata(vtkUnstructuredGrid grid) {
            global::vtkUnstructuredGrid* nativeGrid = Module1.aiw((global::vtkObjectBase*)grid.GetNativePointer().ToPointer());
            if (nativeGrid == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.amx(nativeGrid);
        }

        /// <summary>
        /// Wraps the pointer from Module1.amy in a new vtkModelMetadata with bConst false. Each
        /// call creates a new wrapper object, even when the native pointer is the same.
        /// </summary>
        public unsafe vtkModelMetadata GetModelMetadata() {
            global::vtkExodusModel* nativeModel = Module1.amn((global::vtkObjectBase*)m_instance.ToPointer());
            if (nativeModel == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkModelMetadata* value = Module1.amy(nativeModel);
            IntPtr ptr = new IntPtr((void*)value);
            return new vtkModelMetadata(ptr, false);
        }

        /// <summary>
        /// emData is converted through Module1.amm and checked before the model. A null emData
        /// throws NullReferenceException at GetNativePointer rather than ApplicationException.
        /// </summary>
        public unsafe void SetModelMetadata(vtkModelMetadata emData) {
            global::vtkModelMetadata* nativeMetadata = Module1.amm((global::vtkObjectBase*)emData.GetNativePointer().ToPointer());
            if (nativeMetadata == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkExodusModel* nativeModel = Module1.amn((global::vtkObjectBase*)m_instance.ToPointer());
            if (nativeModel == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.amz(nativeModel, nativeMetadata);
        }

        /// <summary>
        /// Passes deleteIt as a plain int to Module1.ana along with the converted grid and model,
        /// and returns the result unchanged.
        /// </summary>
        public unsafe int UnpackExodusModel(vtkUnstructuredGrid grid, int deleteIt) {
            global::vtkUnstructuredGrid* nativeGrid = Module1.aiw((global::vtkObjectBase*)grid.GetNativePointer().ToPointer());
            if (nativeGrid == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkExodusModel* nativeModel = Module1.amn((global::vtkObjectBase*)m_instance.ToPointer());
            if (nativeModel == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.ana(nativeModel, nativeGrid, deleteIt);
        }

        /// <summary>
        /// em goes through the same Module1.amn conversion as this object, so both arguments must
        /// pass it. If this model is passed as em, both native arguments are the same pointer.
        /// </summary>
        public unsafe int MergeExodusModel(vtkExodusModel em) {
            global::vtkExodusModel* nativeOther = Module1.amn((global::vtkObjectBase*)em.GetNativePointer().ToPointer());
            if (nativeOther == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkExodusModel* nativeModel = Module1.amn((global::vtkObjectBase*)m_instance.ToPointer());
            if (nativeModel == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return Module1.anb(nativeModel, nativeOther);
        }

        /// <summary>
        /// Three conversions run in order: ids, then grid, then model, and the first null stops the
        /// call. The pointer from Module1.anc is wrapped in a new vtkExodusModel with bConst false.
        /// </summary>
        public unsafe vtkExodusModel ExtractExodusModel(vtkIdTypeArray globalCellIdList, vtkUnstructuredGrid grid) {
            global::vtkIdTypeArray* nativeIds = Module1.amp((global::vtkObjectBase*)globalCellIdList.GetNativePointer().ToPointer());
            if (nativeIds == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkUnstructuredGrid* nativeGrid = Module1.aiw((global::vtkObjectBase*)grid.GetNativePointer().ToPointer());
            if (nativeGrid == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkExodusModel* nativeModel = Module1.amn((global::vtkObjectBase*)m_instance.ToPointer());
            if (nativeModel == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkExodusModel* value = Module1.anc(nativeModel, nativeIds, nativeGrid);
            IntPtr ptr = new IntPtr((void*)value);
            return new vtkExodusModel(ptr, false);
        }

        /// <summary>
        /// Checks the grid, then the model, and passes both to Module1.ane. Nothing is returned.
        /// </summary>
        public unsafe void PackExodusModel(vtkUnstructuredGrid grid) {
            global::vtkUnstructuredGrid* nativeGrid = Module1.aiw((global::vtkObjectBase*)grid.GetNativePointer().ToPointer());
            if (nativeGrid == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkExodusModel* nativeModel = Module1.amn((global::vtkObjectBase*)m_instance.ToPointer());
            if (nativeModel == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.ane(nativeModel, nativeGrid);
        }

        /// <summary>
        /// Needs only the model pointer, which is handed to Module1.anf.
        /// </summary>
        public unsafe void Reset() {
            global::vtkExodusModel* nativeModel = Module1.amn((global::vtkObjectBase*)m_instance.ToPointer());
            if (nativeModel == null) {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.anf(nativeModel);
        }

        /// <summary>
        /// base(false) builds the wrapper without a native pointer. The pointer from Module1.amq is
        /// attached afterwards through SetNativePointer.
        /// </summary>
        public unsafe vtkExodusModel()
            : base(false) {
            // flag becomes true only after SetNativePointer returns. If either step throws, the
            // finally block calls base.Dispose(true) to tear down the partly built wrapper before
            // the exception leaves the constructor.
            bool flag = false;
            try {
                IntPtr native = new IntPtr((void*)Module1.amq());
                SetNativePointer(native);
                flag = true;
            } finally {
                if (!flag) {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Passes donothing straight to the base constructor, and no Module1 call is made. The U1
        /// attribute marshals the bool as a single byte.
        /// </summary>
        public vtkExodusModel([MarshalAs(UnmanagedType.U1)] bool donothing)
            : base(donothing) {
        }

        /// <summary>
        /// Wraps an existing native pointer. The methods above use it with bConst false for
        /// pointers returned by native calls.
        /// </summary>
        public vtkExodusModel(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
            : base(native, bConst) {
        }

        private void ReleaseManaged() {
        }

        /// <summary>
        /// When disposing is true, ReleaseManaged runs first, and base.Dispose(true) sits in
        /// finally so base cleanup still happens if ReleaseManaged throws. When it is false, only
        /// base.Dispose(false) runs.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
            if (disposing) {
                try {
                    ReleaseManaged();
                } finally {
                    base.Dispose(true);
                }
            } else {
                base.Dispose(false);
            }
        }
    }
}
