/*
 * Wraps a native collection of vtkAssemblyPath objects held in m_instance and forwards each call
 * to a Module1 function. Every instance method passes m_instance through Module1.yx and throws
 * ApplicationException on a zero result. Path arguments are checked first through Module1.yo, the
 * same function vtkAssemblyPath uses on its own instance. Because arguments come first, a bad
 * argument throws before the instance pointer is read. Results come back as new wrappers or, for
 * the class name, as an ANSI string.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    /// <summary>
    /// Derives from vtkCollection. AddItem, RemoveItem and IsItemPresent here take vtkAssemblyPath,
    /// so the public vtkObject versions on vtkCollection stay callable with other object types.
    /// </summary>
    public  class vtkAssemblyPaths : vtkCollection
    {
        /// <summary>
        /// Checks the instance through Module1.yx and reads the name through Module1.wg, which the
        /// other wrappers share.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkAssemblyPaths* tocast;
            IntPtr native;
            sbyte* __result;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.yx((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __result = global::Module1.wg((global::vtkObjectBase*)tocast);
            native = new global::System.IntPtr((void*)__result);
            // PtrToStringAnsi copies the characters into a managed string, so the returned string
            // stays valid after the native buffer changes.
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(native);
        }

        /// <summary>
        /// Wraps the pointer from Module1.yy as a vtkAssemblyPaths. Because the return type is
        /// already this class, no SafeDownCast is needed on the result.
        /// </summary>
        public unsafe vtkAssemblyPaths NewInstance()
        {
            global::vtkAssemblyPaths* tocast;
            IntPtr native;
            global::vtkAssemblyPaths* __result;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.yx((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __result = global::Module1.yy(tocast);
            native = new global::System.IntPtr((void*)__result);
            return new vtkAssemblyPaths(native, false);
        }
        /// <summary>
        /// Runs o's pointer through Module1.xc and throws only if that gives zero, then passes the
        /// result through Module1.yx. A zero from Module1.yx is not tested and is wrapped as it is.
        /// </summary>
        public static unsafe vtkAssemblyPaths SafeDownCast(vtkObject o)
        {
            global::vtkObject* arg0;
            IntPtr __ptr0;
            IntPtr native;
            global::vtkAssemblyPaths* __result;
            __ptr0 = o.GetNativePointer();
            arg0 = global::Module1.xc((global::vtkObjectBase*)__ptr0.ToPointer());
            if (((global::System.IntPtr)arg0) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __result = global::Module1.yx((global::vtkObjectBase*)arg0);
            native = new global::System.IntPtr((void*)__result);
            return new vtkAssemblyPaths(native, false);
        }

        /// <summary>
        /// Calls Module1.yz with the instance and the path once both checks pass. Only the path's
        /// native pointer is passed; the managed wrapper is not stored here.
        /// </summary>
        public unsafe void AddItem(vtkAssemblyPath p)
        {
            global::vtkAssemblyPaths* tocast;
            global::vtkAssemblyPath* parg0native;
            IntPtr __ptr0;
            IntPtr __instance_ptr;
            __ptr0 = p.GetNativePointer();
            parg0native = global::Module1.yo((global::vtkObjectBase*)__ptr0.ToPointer());
            if (((global::System.IntPtr)parg0native) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __instance_ptr = this.m_instance;
            tocast = global::Module1.yx((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.yz(tocast, parg0native);
        }

        /// <summary>
        /// Uses the same check order as AddItem and ends in Module1.za. Nothing is returned, so an
        /// absent path gives no managed signal.
        /// </summary>
        public unsafe void RemoveItem(vtkAssemblyPath p)
        {
            global::vtkAssemblyPaths* tocast;
            global::vtkAssemblyPath* parg0native;
            IntPtr __ptr0;
            IntPtr __instance_ptr;
            __ptr0 = p.GetNativePointer();
            parg0native = global::Module1.yo((global::vtkObjectBase*)__ptr0.ToPointer());
            if (((global::System.IntPtr)parg0native) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __instance_ptr = this.m_instance;
            tocast = global::Module1.yx((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.za(tocast, parg0native);
        }

        /// <summary>
        /// Returns the int from Module1.zb unchanged, with no conversion to bool, so callers get
        /// the native value as it is.
        /// </summary>
        public unsafe int IsItemPresent(vtkAssemblyPath p)
        {
            global::vtkAssemblyPaths* tocast;
            global::vtkAssemblyPath* parg0native;
            IntPtr __ptr0;
            IntPtr __instance_ptr;
            __ptr0 = p.GetNativePointer();
            parg0native = global::Module1.yo((global::vtkObjectBase*)__ptr0.ToPointer());
            if (((global::System.IntPtr)parg0native) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __instance_ptr = this.m_instance;
            tocast = global::Module1.yx((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.zb(tocast, parg0native);
        }

        /// <summary>
        /// Wraps the result of Module1.zc as a vtkAssemblyPath with bConst false. The result is not
        /// tested for zero, and a new expression never yields null, so this method never returns
        /// null.
        /// </summary>
        public unsafe vtkAssemblyPath GetNextItem()
        {
            global::vtkAssemblyPaths* tocast;
            IntPtr native;
            global::vtkAssemblyPath* __result;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.yx((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __result = global::Module1.zc(tocast);
            native = new global::System.IntPtr((void*)__result);
            return new vtkAssemblyPath(native, false);
        }


            /// <summary>
            /// Uses the same guarded creation as the other wrappers, with the native object from
            /// Module1.zd. The finally block disposes the wrapper only when creating is still
            /// false, which happens if Module1.zd or SetNativePointer throws.
            /// </summary>
            public unsafe vtkAssemblyPaths() : 
                    base(false)
            {
                  bool creating = false;
                   try
                  {
                      IntPtr native = new global::System.IntPtr((void*)global::Module1.zd());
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


           /// <summary>
           /// Passes donothing straight to the matching vtkCollection constructor.
           /// </summary>
           public  vtkAssemblyPaths([MarshalAs(UnmanagedType.U1)] bool donothing) :
                    base(donothing)
           {
           }


            /// <summary>
            /// Used by NewInstance and SafeDownCast to wrap the pointers they get back from
            /// Module1.
            /// </summary>
            public vtkAssemblyPaths(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                    base(native, bConst)
            {
            }
        private void ReleaseManaged()
        {
        }



            /// <summary>
            /// The true branch returns right after base.Dispose(true), so on that path the base is
            /// never also called with false.
            /// </summary>
            protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
            {
                if (disposing)
                {
                    try
                    {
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
