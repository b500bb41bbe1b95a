/*
 * Wraps a native object and copies C# strings into unmanaged ANSI buffers for its calls. Each
 * instance method converts m_instance with bay and throws ApplicationException on zero before
 * calling Module1. SetOutputField has two overloads, one taking the second value as a string and
 * one as an int, and C# overload resolution picks the matching bbb signature. Merge passes one
 * string between two ints to bbc. Each string is copied with StringToHGlobalAnsi before the call
 * and freed with FreeHGlobal after it, and a null string goes across as a null pointer.
 */
namespace vtk
{
    public class vtkMergeFields : vtkDataSetAlgorithm
    {
        unsafe public string GetClassName()
        {
            global::vtkMergeFields* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.bay((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            // The cast back to vtkObjectBase* is needed because qj takes that type rather than
            // vtkMergeFields*.
            global::System.IntPtr __ret = new global::System.IntPtr(global::Module1.qj((global::vtkObjectBase*)cppThis));

            // A zero pointer from qj gives null, and otherwise the bytes up to the first zero byte
            // are copied.
            string __tmp = global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__ret);
            return __tmp;
        }
        
        unsafe public vtkMergeFields NewInstance()
        {
            global::vtkMergeFields* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.bay((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::System.IntPtr __ret = new global::System.IntPtr(global::Module1.baz(cppThis));

            vtkMergeFields __result0 = new vtkMergeFields(__ret, false);

            return __result0;
        }
        
        unsafe public new static vtkMergeFields SafeDownCast(vtkObject o)
        {
            global::vtkObject* arg0;
            {
                System.IntPtr native = o.GetNativePointer(); 
                arg0 = global::Module1.py((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)arg0 == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::System.IntPtr __ret = new global::System.IntPtr(global::Module1.bay((global::vtkObjectBase*)arg0));

            vtkMergeFields __result0 = new vtkMergeFields(__ret, false);

            return __result0;
        }
        
        /// <summary>
        /// Specify the output array name where component data will be stored.
        /// </summary>
        unsafe public void SetOutputField(string name, string fieldLoc)
        {
            // Both pointers start as null, so a null string reaches bbb as a null pointer and the
            // later free receives zero.
            sbyte* arg1 = null;
            sbyte* arg2 = null;
            if (name != null)
            {
                // StringToHGlobalAnsi allocates unmanaged memory holding the text as ANSI bytes
                // plus a terminating zero, and this method must free it.
                System.IntPtr __ptr = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(name);
                arg1 = (sbyte*)__ptr.ToPointer();
            }
            
            if (fieldLoc != null)
            {
                System.IntPtr __ptr = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(fieldLoc);
                arg2 = (sbyte*)__ptr.ToPointer();
            }
            
            global::vtkMergeFields* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.bay((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            // The buffers are freed right below, so these pointers are valid only while bbb runs.
            global::Module1.bbb(cppThis, arg1, arg2);

            {
                // Each free has its own block so the name native can be reused. FreeHGlobal on the
                // zero pointer left by a null string does nothing.
                System.IntPtr native = new System.IntPtr((void *)arg1);
                System.Runtime.InteropServices.Marshal.FreeHGlobal(native);
            }
            {
                System.IntPtr native = new System.IntPtr((void *)arg2);
                System.Runtime.InteropServices.Marshal.FreeHGlobal(native);
            }
        }
        
        /// <summary>
        /// This overload passes fieldLoc through as an int, so only one buffer is allocated and
        /// freed.
        /// </summary>
        unsafe public void SetOutputField(string name, int fieldLoc)
        {
            sbyte* arg1 = null;
            if (name != null)
            {
                System.IntPtr __ptr = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(name);
                arg1 = (sbyte*)__ptr.ToPointer();
            }
            
            global::vtkMergeFields* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.bay((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            // The int argument selects the bbb overload that takes an int, not the one that takes
            // a second string pointer.
            global::Module1.bbb(cppThis, arg1, fieldLoc);

            {
                System.IntPtr native = new System.IntPtr((void *)arg1);
                System.Runtime.InteropServices.Marshal.FreeHGlobal(native);
            }
        }
        
        /// <summary>
        /// component and sourceComp pass through unchanged, with arrayName between them. For
        /// example, Merge(0, "a", 2) sends 0, a pointer to the bytes for "a" followed by zero, and
        /// 2 to bbc.
        /// </summary>
        unsafe public void Merge(int component, string arrayName, int sourceComp)
        {
            sbyte* arg1 = null;
            if (arrayName != null)
            {
                System.IntPtr __ptr = global::System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(arrayName);
                arg1 = (sbyte*)__ptr.ToPointer();
            }
            
            global::vtkMergeFields* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.bay((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::Module1.bbc(cppThis, component, arg1, sourceComp);

            {
                // The buffer is freed once bbc returns. For a null arrayName this frees zero.
                System.IntPtr native = new System.IntPtr((void *)arg1);
                System.Runtime.InteropServices.Marshal.FreeHGlobal(native);
            }
        }
        
        unsafe public vtkMergeFields() : base(false)
        {
            try
            {
                // bba's pointer is stored with SetNativePointer. If either step throws, the catch
                // below disposes the wrapper and rethrows.
                global::System.IntPtr native = new global::System.IntPtr(global::Module1.bba());
                this.SetNativePointer(native);
            }
            catch
            {
                this.Dispose(true);
                throw;
            }

                
        }
        
        /// <summary>
        /// Create an object that doesn't need to be initialized.  Mostly for STL containers.
        /// </summary>
        public vtkMergeFields(bool donothing) : base(donothing)
        {
        }
        /// <summary>
        /// Wraps an existing pointer without calling bba, as NewInstance and SafeDownCast do.
        /// </summary>
        public vtkMergeFields(global::System.IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        void ___dummy()
        {
        }

        /// <summary>
        /// No fields of its own to release. The finally makes base.Dispose run on every path.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            try

            {
                if (disposing)
                {
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }
    }
}
