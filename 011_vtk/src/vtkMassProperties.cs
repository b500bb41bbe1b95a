/*
 * Wraps a native object behind a C# class and forwards each call to an entry point in Module1.
 * Every instance method first turns the stored m_instance handle into a typed native pointer with
 * azw, and throws ApplicationException if that gives zero. It then makes one native call and hands
 * back the result. The double getters return the native value unchanged, GetClassName copies a
 * native string into managed memory, and NewInstance and SafeDownCast wrap a returned pointer in a
 * new C# object. The default constructor stores the pointer from bak, and disposes the wrapper if
 * that step throws.
 */
namespace vtk
{
    public class vtkMassProperties : vtkPolyDataAlgorithm
    {
        unsafe public string GetClassName()
        {
            // The inner block keeps the temporary named native local to the conversion. Every
            // instance method below opens with this same conversion and check.
            global::vtkMassProperties* cppThis;
            {
                System.IntPtr native = this.m_instance;
                // The handle is reinterpreted as vtkObjectBase* because that is the parameter type
                // azw takes here. azw's result is typed vtkMassProperties*, which is the type the
                // other Module1 calls in this class accept.
                cppThis = global::Module1.azw((global::vtkObjectBase*)native.ToPointer());
                // With this zero check, a failed conversion becomes a managed ApplicationException
                // before any native call can receive a null pointer.
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            // cppThis is cast back to vtkObjectBase* because qj takes that type, and the raw
            // pointer it returns is put in an IntPtr for marshalling.
            global::System.IntPtr __ret = new global::System.IntPtr(global::Module1.qj((global::vtkObjectBase*)cppThis));

            // PtrToStringAnsi copies the bytes up to the first zero byte into a new managed
            // string, so the result does not depend on the native buffer afterwards. A zero
            // pointer yields null.
            string __tmp = global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__ret);
            return __tmp;
        }
        
        unsafe public vtkMassProperties NewInstance()
        {
            global::vtkMassProperties* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.azw((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            // Each call builds a separate C# wrapper around azx's pointer, so two calls never
            // return the same wrapper object.
            global::System.IntPtr __ret = new global::System.IntPtr(global::Module1.azx(cppThis));

            // Passing false as bConst matches every other wrapper built from a returned pointer in
            // these files.
            vtkMassProperties __result0 = new vtkMassProperties(__ret, false);

            return __result0;
        }
        
        /// <summary>
        /// Declared new, so it hides any inherited SafeDownCast, and the static type used at the
        /// call site decides which one runs.
        /// </summary>
        unsafe public new static vtkMassProperties SafeDownCast(vtkObject o)
        {
            global::vtkObject* arg0;
            {
                // o is not tested for null before its pointer is read.
                System.IntPtr native = o.GetNativePointer(); 
                // The pointer goes through two conversions: py first, whose result must be
                // non-zero, and then azw, whose result is the pointer that gets wrapped.
                arg0 = global::Module1.py((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)arg0 == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            global::System.IntPtr __ret = new global::System.IntPtr(global::Module1.azw((global::vtkObjectBase*)arg0));

            vtkMassProperties __result0 = new vtkMassProperties(__ret, false);

            return __result0;
        }
        
        /// <summary>
        /// This takes no input and returns the double from its own Module1 entry, azy here. The
        /// (double) cast on the result is an identity conversion, and every getter below follows
        /// the same pattern.
        /// </summary>
        unsafe public double GetVolume()
        {
            global::vtkMassProperties* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.azw((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            // Nothing is cached on the C# side, so each call reaches native code again and
            // reflects the native object's current state.
            double __ret = global::Module1.azy(cppThis);

            double __tmp = (double)(__ret);
            return __tmp;
        }
        
        /// <summary>
        /// Same pattern as GetVolume, with azz as the native entry.
        /// </summary>
        unsafe public double GetVolumeProjected()
        {
            global::vtkMassProperties* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.azw((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            double __ret = global::Module1.azz(cppThis);

            double __tmp = (double)(__ret);
            return __tmp;
        }
        
        /// <summary>
        /// GetVolumeX, GetVolumeY and GetVolumeZ differ only in the entry called: baa, bab and bac.
        /// </summary>
        unsafe public double GetVolumeX()
        {
            global::vtkMassProperties* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.azw((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            double __ret = global::Module1.baa(cppThis);

            double __tmp = (double)(__ret);
            return __tmp;
        }
        
        unsafe public double GetVolumeY()
        {
            global::vtkMassProperties* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.azw((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            double __ret = global::Module1.bab(cppThis);

            double __tmp = (double)(__ret);
            return __tmp;
        }
        
        unsafe public double GetVolumeZ()
        {
            global::vtkMassProperties* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.azw((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            double __ret = global::Module1.bac(cppThis);

            double __tmp = (double)(__ret);
            return __tmp;
        }
        
        /// <summary>
        /// GetKx, GetKy and GetKz follow the same pattern with bad, bae and baf.
        /// </summary>
        unsafe public double GetKx()
        {
            global::vtkMassProperties* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.azw((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            double __ret = global::Module1.bad(cppThis);

            double __tmp = (double)(__ret);
            return __tmp;
        }
        
        unsafe public double GetKy()
        {
            global::vtkMassProperties* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.azw((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            double __ret = global::Module1.bae(cppThis);

            double __tmp = (double)(__ret);
            return __tmp;
        }
        
        unsafe public double GetKz()
        {
            global::vtkMassProperties* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.azw((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            double __ret = global::Module1.baf(cppThis);

            double __tmp = (double)(__ret);
            return __tmp;
        }
        
        /// <summary>
        /// bag supplies the value here, and the result is passed through untouched.
        /// </summary>
        unsafe public double GetSurfaceArea()
        {
            global::vtkMassProperties* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.azw((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            double __ret = global::Module1.bag(cppThis);

            double __tmp = (double)(__ret);
            return __tmp;
        }
        
        /// <summary>
        /// GetMinCellArea and GetMaxCellArea call bah and bai. The wrapper does not compare or
        /// order the two values.
        /// </summary>
        unsafe public double GetMinCellArea()
        {
            global::vtkMassProperties* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.azw((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            double __ret = global::Module1.bah(cppThis);

            double __tmp = (double)(__ret);
            return __tmp;
        }
        
        unsafe public double GetMaxCellArea()
        {
            global::vtkMassProperties* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.azw((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            double __ret = global::Module1.bai(cppThis);

            double __tmp = (double)(__ret);
            return __tmp;
        }
        
        /// <summary>
        /// The last getter uses baj, and like the others it neither validates nor converts the
        /// returned value.
        /// </summary>
        unsafe public double GetNormalizedShapeIndex()
        {
            global::vtkMassProperties* cppThis;
            {
                System.IntPtr native = this.m_instance;
                cppThis = global::Module1.azw((global::vtkObjectBase*)native.ToPointer());
                if ((System.IntPtr)cppThis == System.IntPtr.Zero) throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            
            double __ret = global::Module1.baj(cppThis);

            double __tmp = (double)(__ret);
            return __tmp;
        }
        
        /// <summary>
        /// Construct with no assigned data set.
        /// </summary>
        unsafe public vtkMassProperties() : base(false)
        {
            try
            {
                // bak's result is put in an IntPtr and stored with SetNativePointer, so the
                // conversions in the instance methods have a handle to work on.
                global::System.IntPtr native = new global::System.IntPtr(global::Module1.bak());
                this.SetNativePointer(native);
            }
            catch
            {
                // If bak or SetNativePointer throws, the partly built wrapper is disposed here
                // before rethrowing, because the caller never receives a reference it could
                // dispose.
                this.Dispose(true);
                // A bare throw keeps the original exception and its stack trace.
                throw;
            }

                
        }
        
        /// <summary>
        /// Create an object that doesn't need to be initialized.  Mostly for STL containers.
        /// </summary>
        public vtkMassProperties(bool donothing) : base(donothing)
        {
        }
        /// <summary>
        /// Used by NewInstance and SafeDownCast to wrap a pointer that already exists. This
        /// constructor calls no native factory itself.
        /// </summary>
        public vtkMassProperties(global::System.IntPtr native, bool bConst) : base(native, bConst)
        {
        }

        void ___dummy()
        {
        }

        /// <summary>
        /// This class holds no fields of its own, so the disposing branch is empty. The finally
        /// makes base.Dispose run even if code added to the try block throws.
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
