/*
 * Wraps a native object held in m_instance, inherited through vtkCollection, and forwards each
 * call to a Module1 function. Every instance method first passes m_instance through Module1.yo and
 * throws ApplicationException if that returns zero, so no native call receives a zero pointer.
 * Pointer arguments get the same zero test, each with its own Module1 function, and they are
 * tested before the instance is. Native results are wrapped in new managed objects with bConst
 * false or, for the class name, read as an ANSI string. The constructors create or adopt the
 * native pointer, and Dispose hands release to the base class.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    /// <summary>
    /// Derives from vtkCollection, so its instance pointer, its constructors' base work and its
    /// Dispose chain all pass through that class.
    /// </summary>
    public  class vtkAssemblyPath : vtkCollection
    {
        /// <summary>
        /// Reads the name through the shared Module1.wg after the instance check.
        /// Marshal.PtrToStringAnsi returns null for a zero pointer, so the result can be null.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkAssemblyPath* tocast;
            IntPtr native;
            sbyte* __result;
            // m_instance is read once into a local, so the check and the call both use the same
            // pointer value.
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.yo((global::vtkObjectBase*)__instance_ptr.ToPointer());
            // Throws before any native call, so a zero pointer never reaches Module1.wg.
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            // Module1.wg takes a vtkObjectBase pointer, so the checked pointer is cast back to
            // that type; the other wrappers pass their own checked pointers to the same function.
            __result = global::Module1.wg((global::vtkObjectBase*)tocast);
            native = new global::System.IntPtr((void*)__result);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(native);
        }

        /// <summary>
        /// Wraps the pointer from Module1.yp as a new vtkAssemblyPath with bConst false; that
        /// result pointer is not tested for zero.
        /// </summary>
        public unsafe vtkAssemblyPath NewInstance()
        {
            global::vtkAssemblyPath* tocast;
            IntPtr native;
            global::vtkAssemblyPath* __result;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.yo((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __result = global::Module1.yp(tocast);
            native = new global::System.IntPtr((void*)__result);
            return new vtkAssemblyPath(native, false);
        }
        /// <summary>
        /// Static, so there is no m_instance. The argument's pointer goes through Module1.xc, which
        /// throws on zero, and then through Module1.yo, whose result is wrapped without a zero
        /// test. A null o throws NullReferenceException at GetNativePointer before either Module1
        /// call.
        /// </summary>
        public static unsafe vtkAssemblyPath SafeDownCast(vtkObject o)
        {
            global::vtkObject* arg0;
            IntPtr __ptr0;
            IntPtr native;
            global::vtkAssemblyPath* __result;
            __ptr0 = o.GetNativePointer();
            arg0 = global::Module1.xc((global::vtkObjectBase*)__ptr0.ToPointer());
            if (((global::System.IntPtr)arg0) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __result = global::Module1.yo((global::vtkObjectBase*)arg0);
            native = new global::System.IntPtr((void*)__result);
            return new vtkAssemblyPath(native, false);
        }

        /// <summary>
        /// Checks p with Module1.yl, then m with Module1.yk, then the instance with Module1.yo, and
        /// stops at the first zero pointer, so for a bad p neither m nor the instance is examined.
        /// Only when all three pass does Module1.yr receive them, in the order instance, prop,
        /// matrix. Module1.yl is the same function vtkProp applies to its own instance pointer.
        /// </summary>
        public unsafe void AddNode(vtkProp p, vtkMatrix4x4 m)
        {
            global::vtkAssemblyPath* tocast;
            global::vtkMatrix4x4* marg1native;
            global::vtkProp* parg0native;
            IntPtr __ptr0;
            IntPtr __ptr1;
            IntPtr __instance_ptr;
            // A null p throws NullReferenceException from GetNativePointer, and a null m does the
            // same at its own read; both happen before any native call.
            __ptr0 = p.GetNativePointer();
            parg0native = global::Module1.yl((global::vtkObjectBase*)__ptr0.ToPointer());
            if (((global::System.IntPtr)parg0native) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __ptr1 = m.GetNativePointer();
            marg1native = global::Module1.yk((global::vtkObjectBase*)__ptr1.ToPointer());
            if (((global::System.IntPtr)marg1native) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __instance_ptr = this.m_instance;
            tocast = global::Module1.yo((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.yr(tocast, parg0native, marg1native);
        }

        /// <summary>
        /// Calls Module1.ys on the checked instance and wraps whatever it returns as a
        /// vtkAssemblyNode. Each call builds a fresh wrapper, so two calls never return the same
        /// managed object even when the pointers match.
        /// </summary>
        public unsafe vtkAssemblyNode GetNextNode()
        {
            global::vtkAssemblyPath* tocast;
            IntPtr native;
            global::vtkAssemblyNode* __result;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.yo((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __result = global::Module1.ys(tocast);
            native = new global::System.IntPtr((void*)__result);
            return new vtkAssemblyNode(native, false);
        }

        /// <summary>
        /// Follows the same steps as GetNextNode but goes through Module1.yt. The result pointer is
        /// not tested, so a zero return still yields a vtkAssemblyNode object.
        /// </summary>
        public unsafe vtkAssemblyNode GetFirstNode()
        {
            global::vtkAssemblyPath* tocast;
            IntPtr native;
            global::vtkAssemblyNode* __result;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.yo((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __result = global::Module1.yt(tocast);
            native = new global::System.IntPtr((void*)__result);
            return new vtkAssemblyNode(native, false);
        }

        /// <summary>
        /// Uses Module1.yu with the same instance check. As in the other getters, the wrapper is
        /// built with bConst false.
        /// </summary>
        public unsafe vtkAssemblyNode GetLastNode()
        {
            global::vtkAssemblyPath* tocast;
            IntPtr native;
            global::vtkAssemblyNode* __result;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.yo((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __result = global::Module1.yu(tocast);
            native = new global::System.IntPtr((void*)__result);
            return new vtkAssemblyNode(native, false);
        }

        /// <summary>
        /// Passes the checked instance to Module1.yv and returns nothing, so the caller cannot tell
        /// from a return value whether anything changed.
        /// </summary>
        public unsafe void DeleteLastNode()
        {
            global::vtkAssemblyPath* tocast;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.yo((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.yv(tocast);
        }

        /// <summary>
        /// Checks path before this, using Module1.yo for both because both are vtkAssemblyPath
        /// objects, then calls Module1.yw with this first and path second. Passing this as path
        /// gives the same pointer twice, and the managed code does not reject that.
        /// </summary>
        public unsafe void ShallowCopy(vtkAssemblyPath path)
        {
            global::vtkAssemblyPath* arg0native;
            global::vtkAssemblyPath* tocast;
            IntPtr __ptr0;
            IntPtr __instance_ptr;
            __ptr0 = path.GetNativePointer();
            arg0native = global::Module1.yo((global::vtkObjectBase*)__ptr0.ToPointer());
            if (((global::System.IntPtr)arg0native) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __instance_ptr = this.m_instance;
            tocast = global::Module1.yo((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.yw(tocast, arg0native);
        }


            /// <summary>
            /// Passes false to the base constructor, gets a native pointer from Module1.yq and
            /// stores it with SetNativePointer. creating becomes true only after both succeed. If
            /// either throws, the finally block sees false and calls base.Dispose(true), releasing
            /// the half-built wrapper before the exception propagates. The pointer from Module1.yq
            /// is not tested for zero.
            /// </summary>
            public unsafe vtkAssemblyPath() : 
                    base(false)
            {
                  bool creating = false;
                   try
                  {
                      IntPtr native = new global::System.IntPtr((void*)global::Module1.yq());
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
           /// Forwards donothing unchanged to the base constructor and creates no native object in
           /// its own body. MarshalAs only matters when a method is marshaled to native code; a
           /// managed call passes the bool directly.
           /// </summary>
           public  vtkAssemblyPath([MarshalAs(UnmanagedType.U1)] bool donothing) :
                    base(donothing)
           {
           }


            /// <summary>
            /// Adopts an existing native pointer. NewInstance and SafeDownCast here, and
            /// vtkAssemblyPaths.GetNextItem, build their results through this constructor with
            /// bConst false.
            /// </summary>
            public vtkAssemblyPath(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                    base(native, bConst)
            {
            }
        private void ReleaseManaged()
        {
        }



            /// <summary>
            /// With disposing true, the base is disposed with true inside finally and the method
            /// returns, so base.Dispose(false) runs only on the false path. Each call reaches the
            /// base exactly once.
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
