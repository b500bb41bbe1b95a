/*
 * Wraps a native array held in m_instance and forwards element reads and writes to Module1
 * functions, passing int ids and values unchanged. Each instance method passes m_instance through
 * Module1.ze and throws ApplicationException if that is zero. The LookupValue overload that takes
 * an id list checks the list through Module1.vy first. No bounds, range or sign check happens on
 * the managed side, so an id that passes the pointer checks reaches native code exactly as given.
 * Creation and disposal follow the same guarded pattern as the other wrappers.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    /// <summary>
    /// Derives from vtkDataArray, so its instance pointer and its disposal chain come from that
    /// base.
    /// </summary>
    public  class vtkBitArray : vtkDataArray
    {
        /// <summary>
        /// Checks the instance with Module1.ze, then reads the name through the shared Module1.wg
        /// and converts it with PtrToStringAnsi.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkBitArray* tocast;
            IntPtr native;
            sbyte* __result;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.ze((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __result = global::Module1.wg((global::vtkObjectBase*)tocast);
            native = new global::System.IntPtr((void*)__result);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(native);
        }

        /// <summary>
        /// Wraps the pointer from Module1.zf with bConst false; that pointer is not tested for
        /// zero.
        /// </summary>
        public unsafe vtkBitArray NewInstance()
        {
            global::vtkBitArray* tocast;
            IntPtr native;
            global::vtkBitArray* __result;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.ze((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __result = global::Module1.zf(tocast);
            native = new global::System.IntPtr((void*)__result);
            return new vtkBitArray(native, false);
        }
        /// <summary>
        /// Throws when Module1.xc gives zero for o's pointer. Module1.ze is then applied without a
        /// test, so a zero result from it still produces a vtkBitArray wrapper.
        /// </summary>
        public static unsafe vtkBitArray SafeDownCast(vtkObject o)
        {
            global::vtkObject* arg0;
            IntPtr __ptr0;
            IntPtr native;
            global::vtkBitArray* __result;
            __ptr0 = o.GetNativePointer();
            arg0 = global::Module1.xc((global::vtkObjectBase*)__ptr0.ToPointer());
            if (((global::System.IntPtr)arg0) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __result = global::Module1.ze((global::vtkObjectBase*)arg0);
            native = new global::System.IntPtr((void*)__result);
            return new vtkBitArray(native, false);
        }

        /// <summary>
        /// Returns the int from Module1.zl for id. For example, GetValue(-1) sends -1 to Module1.zl
        /// unchanged, because nothing here checks the range.
        /// </summary>
        public unsafe int GetValue(int id)
        {
            global::vtkBitArray* tocast;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.ze((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.zl(tocast, id);
        }

        /// <summary>
        /// Forwards number as it is, so a negative number reaches Module1.zg without any managed
        /// check.
        /// </summary>
        public unsafe void SetNumberOfValues(int number)
        {
            global::vtkBitArray* tocast;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.ze((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.zg(tocast, number);
        }

        /// <summary>
        /// Sends id and value to Module1.zh in that order. value is a full int, and nothing limits
        /// it to any range before the call.
        /// </summary>
        public unsafe void SetValue(int id, int value)
        {
            global::vtkBitArray* tocast;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.ze((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.zh(tocast, id, value);
        }

        /// <summary>
        /// Follows the same steps as SetValue but calls Module1.zi. Its second argument is named i
        /// here and is passed in the same position as SetValue's value.
        /// </summary>
        public unsafe void InsertValue(int id, int i)
        {
            global::vtkBitArray* tocast;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.ze((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.zi(tocast, id, i);
        }

        /// <summary>
        /// Takes only the value and returns the int from Module1.zj unchanged; the caller supplies
        /// no index.
        /// </summary>
        public unsafe int InsertNextValue(int i)
        {
            global::vtkBitArray* tocast;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.ze((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.zj(tocast, i);
        }

        /// <summary>
        /// Checks ids through Module1.vy before the instance, then calls the three-argument
        /// Module1.zn. The method returns void, so the caller reads no result from the call itself.
        /// </summary>
        public unsafe void LookupValue(int value, vtkIdList ids)
        {
            global::vtkBitArray* tocast;
            global::vtkIdList* idsnative;
            IntPtr __ptr1;
            IntPtr __instance_ptr;
            __ptr1 = ids.GetNativePointer();
            idsnative = global::Module1.vy((global::vtkObjectBase*)__ptr1.ToPointer());
            if (((global::System.IntPtr)idsnative) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __instance_ptr = this.m_instance;
            tocast = global::Module1.ze((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.zn(tocast, value, idsnative);
        }

        /// <summary>
        /// This overload passes no list: it calls the two-argument Module1.zn and returns its int
        /// unchanged. The two overloads differ only in whether an id list is passed.
        /// </summary>
        public unsafe int LookupValue(int value)
        {
            global::vtkBitArray* tocast;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.ze((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.zn(tocast, value);
        }


            /// <summary>
            /// The native object comes from Module1.zk. If that call or SetNativePointer throws,
            /// creating stays false and base.Dispose(true) runs in finally before the exception
            /// leaves the constructor.
            /// </summary>
            public unsafe vtkBitArray() : 
                    base(false)
            {
                  bool creating = false;
                   try
                  {
                      IntPtr native = new global::System.IntPtr((void*)global::Module1.zk());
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
           /// Hands donothing to the vtkDataArray constructor; this body adds nothing.
           /// </summary>
           public  vtkBitArray([MarshalAs(UnmanagedType.U1)] bool donothing) :
                    base(donothing)
           {
           }


            /// <summary>
            /// Wraps an existing pointer; NewInstance and SafeDownCast build their results through
            /// it.
            /// </summary>
            public vtkBitArray(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                    base(native, bConst)
            {
            }
        private void ReleaseManaged()
        {
        }



            /// <summary>
            /// Makes exactly one base.Dispose call per invocation: with true when disposing is
            /// true, and with false otherwise.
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
