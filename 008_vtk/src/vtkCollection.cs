/*
 * Wraps a native collection held in m_instance and exposes adding, inserting, replacing, removing,
 * counting and walking its items through Module1 functions. Each instance method passes m_instance
 * through Module1.abt and throws ApplicationException if that is zero. Object arguments are
 * checked first through Module1.xc, the same function the SafeDownCast methods of every wrapper
 * shown here use. Items come back as new plain vtkObject wrappers, which callers can pass to a
 * subclass's SafeDownCast. InitTraversal and GetNextItemAsObject take no position argument, and
 * this class stores no cursor field.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    /// <summary>
    /// Derives from vtkObject. vtkAssemblyPath and vtkAssemblyPaths build on it, so their
    /// constructors and their Dispose calls also pass through this class.
    /// </summary>
    public  class vtkCollection : vtkObject
    {
        /// <summary>
        /// Checks the instance with Module1.abt and reads the name through Module1.wg. Subclasses
        /// declare their own non-virtual GetClassName with their own check, which hides this one
        /// when called through a subclass-typed reference.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkCollection* tocast;
            IntPtr native;
            sbyte* __result;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.abt((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __result = global::Module1.wg((global::vtkObjectBase*)tocast);
            native = new global::System.IntPtr((void*)__result);
            return global::System.Runtime.InteropServices.Marshal.PtrToStringAnsi(native);
        }

        /// <summary>
        /// Wraps the result of Module1.abu as a plain vtkCollection whichever subclass this is. A
        /// caller that needs a subclass must narrow the result with that subclass's SafeDownCast.
        /// </summary>
        public unsafe vtkCollection NewInstance()
        {
            global::vtkCollection* tocast;
            IntPtr native;
            global::vtkCollection* __result;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.abt((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __result = global::Module1.abu(tocast);
            native = new global::System.IntPtr((void*)__result);
            return new vtkCollection(native, false);
        }
        /// <summary>
        /// Tests the result of Module1.xc for zero, then wraps the result of Module1.abt without a
        /// test. A vtkCollection passed in still goes through both calls.
        /// </summary>
        public static unsafe vtkCollection SafeDownCast(vtkObject o)
        {
            global::vtkObject* arg0;
            IntPtr __ptr0;
            IntPtr native;
            global::vtkCollection* __result;
            __ptr0 = o.GetNativePointer();
            arg0 = global::Module1.xc((global::vtkObjectBase*)__ptr0.ToPointer());
            if (((global::System.IntPtr)arg0) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __result = global::Module1.abt((global::vtkObjectBase*)arg0);
            native = new global::System.IntPtr((void*)__result);
            return new vtkCollection(native, false);
        }

        /// <summary>
        /// Checks arg0 via Module1.xc before checking the instance via Module1.abt, so a zero
        /// argument pointer throws without touching the collection. Module1.aby then receives both
        /// pointers.
        /// </summary>
        public unsafe void AddItem(vtkObject arg0)
        {
            global::vtkCollection* tocast;
            global::vtkObject* arg0native;
            IntPtr __ptr0;
            IntPtr __instance_ptr;
            __ptr0 = arg0.GetNativePointer();
            arg0native = global::Module1.xc((global::vtkObjectBase*)__ptr0.ToPointer());
            if (((global::System.IntPtr)arg0native) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __instance_ptr = this.m_instance;
            tocast = global::Module1.abt((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.aby(tocast, arg0native);
        }

        /// <summary>
        /// i goes to Module1.abz unchanged beside the checked object. For example, InsertItem(-5,
        /// x) sends -5 with no managed range check; only the object argument is tested, never the
        /// index.
        /// </summary>
        public unsafe void InsertItem(int i, vtkObject arg1)
        {
            global::vtkCollection* tocast;
            global::vtkObject* arg1native;
            IntPtr __ptr1;
            IntPtr __instance_ptr;
            __ptr1 = arg1.GetNativePointer();
            arg1native = global::Module1.xc((global::vtkObjectBase*)__ptr1.ToPointer());
            if (((global::System.IntPtr)arg1native) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __instance_ptr = this.m_instance;
            tocast = global::Module1.abt((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.abz(tocast, i, arg1native);
        }

        /// <summary>
        /// Runs the same checks as InsertItem and ends in Module1.aca with i and the object. i is
        /// not compared with GetNumberOfItems here.
        /// </summary>
        public unsafe void ReplaceItem(int i, vtkObject arg1)
        {
            global::vtkCollection* tocast;
            global::vtkObject* arg1native;
            IntPtr __ptr1;
            IntPtr __instance_ptr;
            __ptr1 = arg1.GetNativePointer();
            arg1native = global::Module1.xc((global::vtkObjectBase*)__ptr1.ToPointer());
            if (((global::System.IntPtr)arg1native) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __instance_ptr = this.m_instance;
            tocast = global::Module1.abt((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.aca(tocast, i, arg1native);
        }

        /// <summary>
        /// Removes by object: checks the argument, then the instance, then calls Module1.acb with
        /// the argument's native pointer.
        /// </summary>
        public unsafe void RemoveItem(vtkObject arg0)
        {
            global::vtkCollection* tocast;
            global::vtkObject* arg0native;
            IntPtr __ptr0;
            IntPtr __instance_ptr;
            __ptr0 = arg0.GetNativePointer();
            arg0native = global::Module1.xc((global::vtkObjectBase*)__ptr0.ToPointer());
            if (((global::System.IntPtr)arg0native) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __instance_ptr = this.m_instance;
            tocast = global::Module1.abt((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.acb(tocast, arg0native);
        }

        /// <summary>
        /// This overload takes a position and calls the int version of Module1.acb. The argument's
        /// C# type picks the overload: RemoveItem(2) lands here, while RemoveItem(obj) uses the
        /// object version above.
        /// </summary>
        public unsafe void RemoveItem(int i)
        {
            global::vtkCollection* tocast;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.abt((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.acb(tocast, i);
        }

        /// <summary>
        /// Checks only the instance, because Module1.acc takes no item argument.
        /// </summary>
        public unsafe void RemoveAllItems()
        {
            global::vtkCollection* tocast;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.abt((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.acc(tocast);
        }

        /// <summary>
        /// Returns the int from Module1.acd as it is rather than as a bool. The check order is the
        /// same as in AddItem.
        /// </summary>
        public unsafe int IsItemPresent(vtkObject a)
        {
            global::vtkCollection* tocast;
            global::vtkObject* anative;
            IntPtr __ptr0;
            IntPtr __instance_ptr;
            __ptr0 = a.GetNativePointer();
            anative = global::Module1.xc((global::vtkObjectBase*)__ptr0.ToPointer());
            if (((global::System.IntPtr)anative) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __instance_ptr = this.m_instance;
            tocast = global::Module1.abt((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.acd(tocast, anative);
        }

        /// <summary>
        /// Returns the int from Module1.ace unchanged. Nothing is cached, so each call goes to
        /// native code.
        /// </summary>
        public unsafe int GetNumberOfItems()
        {
            global::vtkCollection* tocast;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.abt((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::Module1.ace(tocast);
        }

        /// <summary>
        /// Takes no argument besides the instance and returns nothing. This class keeps no position
        /// field, so any effect on later GetNextItemAsObject calls happens on the native side.
        /// </summary>
        public unsafe void InitTraversal()
        {
            global::vtkCollection* tocast;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.abt((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::Module1.abv(tocast);
        }

        /// <summary>
        /// Wraps the pointer from Module1.abw as a plain vtkObject with bConst false. The pointer
        /// is not tested, and a new expression always yields an object, so this method never
        /// returns null.
        /// </summary>
        public unsafe vtkObject GetNextItemAsObject()
        {
            global::vtkCollection* tocast;
            IntPtr native;
            global::vtkObject* __result;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.abt((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __result = global::Module1.abw(tocast);
            native = new global::System.IntPtr((void*)__result);
            return new vtkObject(native, false);
        }

        /// <summary>
        /// Wraps the item at position i, got through Module1.acf, the same way GetNextItemAsObject
        /// does. i is not range-checked here, and the result is a plain vtkObject even if the
        /// item's native class is more specific.
        /// </summary>
        public unsafe vtkObject GetItemAsObject(int i)
        {
            global::vtkCollection* tocast;
            IntPtr native;
            global::vtkObject* __result;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.abt((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __result = global::Module1.acf(tocast, i);
            native = new global::System.IntPtr((void*)__result);
            return new vtkObject(native, false);
        }

        /// <summary>
        /// Wraps the pointer from Module1.acg in a vtkCollectionIterator with bConst false. Each
        /// call creates a new wrapper.
        /// </summary>
        public unsafe vtkCollectionIterator NewIterator()
        {
            global::vtkCollection* tocast;
            IntPtr native;
            global::vtkCollectionIterator* __result;
            IntPtr __instance_ptr = this.m_instance;
            tocast = global::Module1.abt((global::vtkObjectBase*)__instance_ptr.ToPointer());
            if (((global::System.IntPtr)tocast) == global::System.IntPtr.Zero)
            {
                throw new global::System.ApplicationException("Could not downcast pointer to native class.");
            }
            __result = global::Module1.acg(tocast);
            native = new global::System.IntPtr((void*)__result);
            return new vtkCollectionIterator(native, false);
        }


            /// <summary>
            /// Creates the native object with Module1.abx. creating is set last inside try, so if
            /// Module1.abx or SetNativePointer throws, finally sees false and disposes the wrapper
            /// with base.Dispose(true). On success the finally block does nothing.
            /// </summary>
            public unsafe vtkCollection() : 
                    base(false)
            {
                  bool creating = false;
                   try
                  {
                      IntPtr native = new global::System.IntPtr((void*)global::Module1.abx());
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
           /// Forwards donothing to the vtkObject constructor. Subclass constructors such as
           /// vtkAssemblyPath's reach vtkObject through here.
           /// </summary>
           public  vtkCollection([MarshalAs(UnmanagedType.U1)] bool donothing) :
                    base(donothing)
           {
           }


            /// <summary>
            /// Adopts an existing pointer. NewInstance and SafeDownCast here, and the subclasses'
            /// pointer constructors, all chain through it.
            /// </summary>
            public vtkCollection(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                    base(native, bConst)
            {
            }
        private void ReleaseManaged()
        {
        }



            /// <summary>
            /// Calls ReleaseManaged before base.Dispose(true). The finally block makes
            /// base.Dispose(true) run even if ReleaseManaged throws, and the return keeps
            /// base.Dispose(false) off that path. With disposing false, only base.Dispose(false)
            /// runs.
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
