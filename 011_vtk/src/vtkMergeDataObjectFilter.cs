/*
 * Wraps a native object whose methods take a second data object, plus three setters with no
 * arguments. Each instance method turns m_instance into a typed pointer with baq, throwing
 * ApplicationException on zero, and then makes one Module1 call. SetDataObject converts its
 * argument before converting this object and passes both to bat. GetDataObject wraps bau's pointer
 * as a plain vtkDataObject. The setters call bav, baw or bax, and construction goes through bas,
 * with self-disposal if storing the pointer fails.
 */
namespace vtk
{
    public class vtkMergeDataObjectFilter : vtkDataSetAlgorithm
    {
        unsafe public string GetClassName()
        {
            global::vtkMergeDataObjectFilter* cppThis;
            {
                System.IntPtr native = this.m_instance;
                // baq's result is typed vtkMergeDataObjectFilter*, which every later Module1 call
                // in this class takes.
                cppThis = global::Module1.baq((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::System.IntPtr __ret = new global::System.IntPtr(global::Module1.qj((global::vtkObjectBase*)cppThis));

            // The managed string is a copy, so it stays valid whatever happens to the native
            // buffer. A zero pointer gives null.
            string __tmp = global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__ret);
            return __tmp;
        }
        
        unsafe public vtkMergeDataObjectFilter NewInstance()
        {
            global::vtkMergeDataObjectFilter* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.baq((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            // bar's pointer is wrapped in a new object with bConst false, so each call returns a
            // separate wrapper.
            global::System.IntPtr __ret = new global::System.IntPtr(global::Module1.bar(cppThis));

            vtkMergeDataObjectFilter __result0 = new vtkMergeDataObjectFilter(__ret, false);

            return __result0;
        }
        
        /// <summary>
        /// Declared new to hide any inherited SafeDownCast. The result of py must be non-zero
        /// before baq is applied to it.
        /// </summary>
        unsafe public new static vtkMergeDataObjectFilter SafeDownCast(vtkObject o)
        {
            global::vtkObject* arg0;
            {
                System.IntPtr native = o.GetNativePointer(); 
                arg0 = global::Module1.py((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)arg0 == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::System.IntPtr __ret = new global::System.IntPtr(global::Module1.baq((global::vtkObjectBase*)arg0));

            vtkMergeDataObjectFilter __result0 = new vtkMergeDataObjectFilter(__ret, false);

            return __result0;
        }
        
        /// <summary>
        /// Specify the data to be merged with geometry (vtkDataSet.SetInput) or
        /// tabular data (vtkDataSet.SetFieldData).
        /// </summary>
        unsafe public void SetDataObject(vtkDataObject @object)
        {
            global::vtkDataObject* arg0;
            {
                // The @ in @object lets the keyword serve as the parameter name. The argument is
                // not tested for null before its pointer is read.
                System.IntPtr native = @object.GetNativePointer(); 
                // zf's result is typed vtkDataObject*, the type bat takes. A zero result throws
                // before this object's own handle is converted.
                arg0 = global::Module1.zf((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)arg0 == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::vtkMergeDataObjectFilter* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.baq((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            // bat receives this object's pointer and the argument's, and no result comes back.
            global::Module1.bat(cppThis, arg0);

        }
        
        unsafe public vtkDataObject GetDataObject()
        {
            global::vtkMergeDataObjectFilter* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.baq((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            // Whatever the native type behind bau's pointer, it is wrapped as vtkDataObject itself
            // rather than as a derived wrapper.
            global::System.IntPtr __ret = new global::System.IntPtr(global::Module1.bau(cppThis));

            // A new wrapper is built on each call, so two calls give two distinct C# objects even
            // when bau returns the same pointer.
            vtkDataObject __result0 = new vtkDataObject(__ret, false);

            return __result0;
        }
        
        /// <summary>
        /// This setter and the two after it pass only this object's pointer, and differ only in the
        /// entry called: bav, baw or bax.
        /// </summary>
        unsafe public void SetOutputFieldToDataObjectField()
        {
            global::vtkMergeDataObjectFilter* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.baq((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::Module1.bav(cppThis);

        }
        
        unsafe public void SetOutputFieldToPointDataField()
        {
            global::vtkMergeDataObjectFilter* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.baq((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::Module1.baw(cppThis);

        }
        
        /// <summary>
        /// The wrapper keeps no field recording which of the three setters ran last, so that state
        /// lives only on the native side.
        /// </summary>
        unsafe public void SetOutputFieldToCellDataField()
        {
            global::vtkMergeDataObjectFilter* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.baq((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::Module1.bax(cppThis);

        }
        
        /// <summary>
        /// Instantiate object with nullptr input.
        /// </summary>
        unsafe public vtkMergeDataObjectFilter() : base(false)
        {
            try
            {
                // bas's pointer is stored with SetNativePointer, after which the instance methods
                // can convert it.
                global::System.IntPtr native = new global::System.IntPtr(global::Module1.bas());
                this.SetNativePointer(native);
            }
            catch
            {
                // If bas or SetNativePointer throws, the wrapper disposes itself, because the
                // caller never gets a reference to dispose, and the original exception is
                // rethrown.
                this.Dispose(true);
                throw;
            }

                
        }
        
        /// <summary>
        /// Create an object that doesn't need to be initialized.  Mostly for STL containers.
        /// </summary>
        public vtkMergeDataObjectFilter(bool donothing) : base(donothing)
        {
        }
        /// <summary>
        /// Wraps an existing pointer for NewInstance, SafeDownCast and similar callers, without
        /// calling bas.
        /// </summary>
        public vtkMergeDataObjectFilter(global::System.IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        void ___dummy()
        {
        }

        /// <summary>
        /// The disposing branch has nothing to release. base.Dispose in the finally runs on every
        /// path.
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
