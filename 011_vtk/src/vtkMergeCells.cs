/*
 * Wraps a native object: the constructor gets its pointer from ban, and each instance method
 * converts the stored handle with bal, throwing ApplicationException on zero, before calling
 * Module1. MergeDataSet converts its vtkDataSet argument first and this object second, then
 * returns bao's int unchanged. Finish calls bap and returns nothing. GetClassName, NewInstance and
 * SafeDownCast follow the same conversion-then-call pattern as the other wrappers in this
 * namespace.
 */
namespace vtk
{
    public class vtkMergeCells : vtkObject
    {
        unsafe public string GetClassName()
        {
            global::vtkMergeCells* cppThis;
            {
                System.IntPtr native = this.m_instance;
                // bal's result is typed vtkMergeCells*, the pointer type that bam, bao and bap
                // take.
                cppThis = global::Module1.bal((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::System.IntPtr __ret = new global::System.IntPtr(global::Module1.qj((global::vtkObjectBase*)cppThis));

            // PtrToStringAnsi copies up to the first zero byte into a managed string, and a zero
            // pointer gives null.
            string __tmp = global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__ret);
            return __tmp;
        }
        
        unsafe public vtkMergeCells NewInstance()
        {
            global::vtkMergeCells* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.bal((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::System.IntPtr __ret = new global::System.IntPtr(global::Module1.bam(cppThis));

            // A new wrapper is built on every call, with bConst false.
            vtkMergeCells __result0 = new vtkMergeCells(__ret, false);

            return __result0;
        }
        
        /// <summary>
        /// Hides any inherited SafeDownCast, and o is not tested for null before its pointer is
        /// read.
        /// </summary>
        unsafe public new static vtkMergeCells SafeDownCast(vtkObject o)
        {
            global::vtkObject* arg0;
            {
                System.IntPtr native = o.GetNativePointer(); 
                arg0 = global::Module1.py((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)arg0 == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::System.IntPtr __ret = new global::System.IntPtr(global::Module1.bal((global::vtkObjectBase*)arg0));

            vtkMergeCells __result0 = new vtkMergeCells(__ret, false);

            return __result0;
        }
        
        /// <summary>
        /// include cells from dataset
        /// </summary>
        unsafe public int MergeDataSet(vtkDataSet set)
        {
            global::vtkDataSet* arg0;
            {
                // The argument is converted before this object, so if qb's result is zero the
                // ApplicationException is thrown before this object's handle is touched.
                System.IntPtr native = set.GetNativePointer(); 
                arg0 = global::Module1.qb((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)arg0 == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::vtkMergeCells* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.bal((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            // bao's int is returned as is, and this wrapper gives it no meaning of its own.
            int __ret = global::Module1.bao(cppThis, arg0);

            int __tmp = (int)(__ret);
            return __tmp;
        }
        
        unsafe public void Finish()
        {
            global::vtkMergeCells* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.bal((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            // Only this object's pointer is passed, and no value comes back from bap.
            global::Module1.bap(cppThis);

        }
        
        unsafe public vtkMergeCells() : base(false)
        {
            try
            {
                // ban's pointer is stored with SetNativePointer. If either step throws, the
                // wrapper disposes itself and rethrows the same exception.
                global::System.IntPtr native = new global::System.IntPtr(global::Module1.ban());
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
        public vtkMergeCells(bool donothing) : base(donothing)
        {
        }
        /// <summary>
        /// Wraps an existing pointer, as NewInstance and SafeDownCast do, without calling ban.
        /// </summary>
        public vtkMergeCells(global::System.IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        void ___dummy()
        {
        }

        /// <summary>
        /// No state of its own to release, so all cleanup is left to base.Dispose, which the
        /// finally always reaches.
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
