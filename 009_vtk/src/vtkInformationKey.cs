/*
 * Wraps a native key object whose pointer is held in m_instance. Each instance method passes that
 * pointer to a native entry point and converts any result: returned character pointers are read as
 * ANSI strings, and returned object pointers are wrapped in a new managed vtkInformationKey. The
 * default constructor creates the native object, and Dispose runs the local cleanup step before
 * the base class cleanup.
 */
namespace vtk
{
using System;

using System.Runtime.InteropServices;



    public partial class vtkInformationKey : vtkObjectBase
    {
        /// <summary>
        /// <para>
        /// Return the name of this class.
        /// </para>
        /// </summary>
        public  string GetClassName()
        {
            IntPtr ____result;
            // The native call returns a raw address. Wrapping it in IntPtr lets Marshal read it as
            // ANSI text, and a zero address yields null.
            var ____ptrResult = vtkInformationKey_GetClassName_02(m_instance);
            ____result = new IntPtr(____ptrResult);
            return Marshal.PtrToStringAnsi(____result);
            
        }

        public  vtkInformationKey NewInstance()
        {
            IntPtr ____result;
            // Each call wraps the returned pointer in a new managed object, so two calls never
            // return the same wrapper reference.
            var ____ptrResult = vtkInformationKey_NewInstance_109(m_instance);
            ____result = new IntPtr(____ptrResult);
            return new vtkInformationKey(____result, false);
            
        }

        /// <summary>
        /// <para>
        /// Get the name of this key.
        /// </para>
        /// </summary>
        public  string GetName()
        {
            IntPtr ____result;
            var ____ptrResult = vtkInformationKey_GetName_110(m_instance);
            ____result = new IntPtr(____ptrResult);
            return Marshal.PtrToStringAnsi(____result);
            
        }

        /// <summary>
        /// <para>
        /// Return the location of this key.
        /// </para>
        /// </summary>
        public  string GetLocation()
        {
            IntPtr ____result;
            var ____ptrResult = vtkInformationKey_GetLocation_111(m_instance);
            ____result = new IntPtr(____ptrResult);
            return Marshal.PtrToStringAnsi(____result);
            
        }

        /// <summary>
        /// <para>
        /// Print the value of this key.
        /// </para>
        /// </summary>
        public  void Print(vtkInformation info)
        {
            // A null info fails here with NullReferenceException before native code is reached.
            IntPtr native_info = info.GetNativePointer();
            vtkInformationKey_Print_112(m_instance, native_info);
            
        }


        public vtkInformationKey()
            : base(false)
        {
            // If native creation or SetNativePointer throws, this flag makes the finally block
            // dispose the partly built wrapper, and the exception still reaches the caller.
            bool _exceptionThrown = false;
            try {
                var ____ptrResult = vtkInformationKey_vtkInformationKey_0();
                IntPtr ____result = new IntPtr(____ptrResult);
                SetNativePointer(____result);
            }
            catch(System.Exception) {
                _exceptionThrown = true;
                throw;
            }
            finally {
                if(_exceptionThrown) {
                    Dispose(true);
                }
            }
        }

        
        public vtkInformationKey(bool donothing) : base(donothing) {}

        public vtkInformationKey(IntPtr native, bool bConst) : base(native, bConst) {}

        
        private void ___Finalizevtkinformationkey()
        {
            
        }

        
        /// <summary>
        /// The finally block ensures base.Dispose(true) runs even if the local cleanup throws.
        /// Disposal from the finalizer path skips the local step.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if(disposing)
            {
                try 
                {
                    ___Finalizevtkinformationkey();
                }
                finally { base.Dispose(true);}
            }
            else
            {
                base.Dispose(false);
            }
        }

    }
}
