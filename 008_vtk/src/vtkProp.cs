/*
 * Wraps a native object held in m_instance and checks it through Module1.yl before each native
 * call. vtkAssemblyPath.AddNode uses the same Module1.yl on its vtkProp argument. Construction
 * creates the native object and disposes the wrapper if setup fails, while Dispose calls
 * ReleaseManaged and then the base.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public  class vtkProp : vtkObject
    {
        /// <summary>
        /// Throws ApplicationException when Module1.yl gives zero. Otherwise it returns the ANSI
        /// name read from the pointer Module1.wg returns, or null if that pointer is zero.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkProp* tocast;
            IntPtr native;
            sbyte* __result;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.yl((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __result = global::Module1.wg((global::vtkObjectBase*)tocast);
            native = new global::System.IntPtr((void*)__result);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(native);
        }

        /// <summary>
        /// Wraps the result of Module1.bgs as a vtkProp with bConst false, without a zero test.
        /// </summary>
        public unsafe vtkProp NewInstance()
        {
            global::vtkProp* tocast;
            IntPtr native;
            global::vtkProp* __result;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.yl((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __result = global::Module1.bgs(tocast);
            native = new global::System.IntPtr((void*)__result);
            return new vtkProp(native, false);
        }


            /// <summary>
            /// The native object comes from Module1.we. base.Dispose(true) runs in finally only
            /// when creating is still false, meaning Module1.we or SetNativePointer threw.
            /// </summary>
            public unsafe vtkProp() : 
                    base(false)
            {
                  bool creating = false;
                   try
                  {
                      IntPtr native = new global::System.IntPtr((void*)global::Module1.we());
                        SetNativePointer(native);
                        creating = true;
                   }
                  finally
                   {
                      if ( ! creating  )
                      {
                         base.Dispose(true);
                      }
                  }
            }


           public  vtkProp([MarshalAs(UnmanagedType.U1)] bool donothing) :
                    base(donothing)
           {
           }


            public vtkProp(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                    base(native, bConst)
            {
            }
        private void ReleaseManaged()
        {
        }



            /// <summary>
            /// base.Dispose(true) sits in finally, so it runs even if ReleaseManaged throws; the
            /// false path skips ReleaseManaged entirely.
            /// </summary>
            protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
            {
                if (disposing)
                {
                    try
                    {
                        ReleaseManaged();
                    }
                    finally
                    {
                        base.Dispose(true);
                    }
                      return;
                }
                base.Dispose(false);
            }
    }
}
