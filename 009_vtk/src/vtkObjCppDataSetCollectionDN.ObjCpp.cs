/*
 * Exposes a native data-set collection to managed code. Each method casts the stored m_instance
 * handle to the native collection type and confirms it through the downcast helper. It then
 * forwards the call to the matching native entry point. Items that come back are wrapped in fresh
 * vtkDataSet objects around the returned pointers, with bConst set to false. Construction can
 * allocate a new native collection, adopt an existing pointer, or pass a flag straight to the
 * base. Disposal runs this class's own step before the base cleanup.
 */
using System;

using vtk.Interop;

namespace vtk
{
    public partial class vtkDataSetCollection : vtkCollection
    {
        /// <summary>
        /// Reads the native class-name pointer through the vtkObjectBase entry point and copies it
        /// into a managed string with PtrToStringAnsi. The native buffer is only read here and is
        /// not released.
        /// </summary>
        public string GetClassName()
        {
            unsafe
            {
                vtkDataSetCollection_t* pointer = (vtkDataSetCollection_t*)m_instance;
                vtkDataSetCollection_t* vtkobj = vtkDataSetCollection_downcast(pointer);

                // Every member repeats this guard. If the downcast helper yields null, the call
                // stops with ApplicationException before any native function runs on the
                // collection.
                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                sbyte* className = vtkObjectBase_GetClassName((vtkObjectBase_t*)vtkobj);
                return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(new IntPtr(className));
            }
        }

        /// <summary>
        /// Asks the native object to create another instance of its own type and wraps that pointer
        /// in a new managed wrapper. The current wrapper and its native object are left unchanged.
        /// </summary>
        public vtkDataSetCollection NewInstance()
        {
            unsafe
            {
                vtkDataSetCollection_t* pointer = (vtkDataSetCollection_t*)m_instance;
                vtkDataSetCollection_t* vtkobj = vtkDataSetCollection_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkDataSetCollection_t* vtkNewobj = vtkDataSetCollection_NewInstance(vtkobj);
                IntPtr newInstancePointer = new IntPtr(vtkNewobj);

                return new vtkDataSetCollection(newInstancePointer, false);
            }
        }

        /// <summary>
        /// Starts from o's native pointer, so o must not be null: GetNativePointer is called on it
        /// directly and a null o raises NullReferenceException. Only the vtkObject-level check can
        /// throw here. The pointer returned by the collection cast is wrapped as it is.
        /// </summary>
        public static vtkDataSetCollection SafeDownCast(vtkObject o)
        {
            unsafe
            {
                vtkObject_t* pointer = (vtkObject_t*)o.GetNativePointer();
                vtkObject_t* vtkobj = vtkObject_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkDataSetCollection_t* vtkSafeDownCastobj = vtkDataSetCollection_SafeDownCast(vtkobj);
                IntPtr newInstancePointer = new IntPtr(vtkSafeDownCastobj);

                return new vtkDataSetCollection(newInstancePointer, false);
            }
        }

        /// <summary>
        /// Checks the argument before the collection itself. If ds's native pointer does not pass
        /// vtkDataSet_SafeDownCast, the call throws and the collection is never touched. ds must be
        /// non-null, because GetNativePointer is called on it.
        /// </summary>
        public void AddItem(vtkDataSet ds)
        { unsafe
            {
				IntPtr ds_inPtr = ds.GetNativePointer();
				vtkDataSet_t* ds_in = (vtkDataSet_t*)ds_inPtr;

				ds_in = vtkDataSet_SafeDownCast((vtkObject_t*)ds_in);

				if (ds_in == null)
				{
					throw new ApplicationException( "Could not downcast pointer to native class." );
				}

                vtkDataSetCollection_t* pointer = (vtkDataSetCollection_t*)m_instance;
                vtkDataSetCollection_t* vtkobj = vtkDataSetCollection_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

        		vtkDataSetCollection_AddItem(vtkobj, ds_in);
             }
        }

        /// <summary>
        /// Advances the native traversal by one step. Each call builds a new managed wrapper, so
        /// calls that reach the same native item give distinct managed objects sharing one pointer.
        /// </summary>
        public vtkDataSet GetNextItem()
        {
            unsafe
            {
                vtkDataSetCollection_t* pointer = (vtkDataSetCollection_t*)m_instance;
                vtkDataSetCollection_t* vtkobj = vtkDataSetCollection_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkDataSet_t* ret = vtkDataSetCollection_GetNextItem(vtkobj);

                IntPtr ptr = new IntPtr(ret);
                vtkDataSet returnobject = new vtkDataSet(ptr, false);
                return returnobject;
            }
        }

        /// <summary>
        /// Same shape as GetNextItem, but it goes through the native GetNextDataSet entry point.
        /// </summary>
        public vtkDataSet GetNextDataSet()
        {
            unsafe
            {
                vtkDataSetCollection_t* pointer = (vtkDataSetCollection_t*)m_instance;
                vtkDataSetCollection_t* vtkobj = vtkDataSetCollection_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkDataSet_t* ret = vtkDataSetCollection_GetNextDataSet(vtkobj);

                IntPtr ptr = new IntPtr(ret);
                vtkDataSet returnobject = new vtkDataSet(ptr, false);
                return returnobject;
            }
        }

        /// <summary>
        /// The index i is passed to native code without any range check on the managed side. The
        /// returned pointer is wrapped directly.
        /// </summary>
        public vtkDataSet GetItem(int i)
        {
            unsafe
            {
                vtkDataSetCollection_t* pointer = (vtkDataSetCollection_t*)m_instance;
                vtkDataSetCollection_t* vtkobj = vtkDataSetCollection_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkDataSet_t* ret = vtkDataSetCollection_GetItem(vtkobj, i);

                IntPtr ptr = new IntPtr(ret);
                vtkDataSet returnobject = new vtkDataSet(ptr, false);
                return returnobject;
            }
        }

        /// <summary>
        /// Same shape as GetItem, routed through the native GetDataSet entry point.
        /// </summary>
        public vtkDataSet GetDataSet(int i)
        {
            unsafe
            {
                vtkDataSetCollection_t* pointer = (vtkDataSetCollection_t*)m_instance;
                vtkDataSetCollection_t* vtkobj = vtkDataSetCollection_downcast(pointer);

                if (vtkobj == null)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }

                vtkDataSet_t* ret = vtkDataSetCollection_GetDataSet(vtkobj, i);

                IntPtr ptr = new IntPtr(ret);
                vtkDataSet returnobject = new vtkDataSet(ptr, false);
                return returnobject;
            }
        }

        //
        // constructors
        //
        public vtkDataSetCollection()
            : base(false)
        {
            // created becomes true only after both New and SetNativePointer succeed. If either
            // throws, the finally block calls base.Dispose(true) to release partly built base
            // state, and the exception still propagates.
            bool created = false;
            try
            {
                unsafe
                {
                    vtkDataSetCollection_t* ret = vtkDataSetCollection_New();
                    IntPtr ptr = new IntPtr(ret);
                    base.SetNativePointer(ptr);
                    created = true;
                }
            }
            finally
            {
                if (!created)
                {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Forwards the flag unchanged to the base constructor and allocates no native object here.
        /// </summary>
        public vtkDataSetCollection(bool donothing)
            : base(donothing)
        {
        }

        /// <summary>
        /// Adopts an existing native pointer without allocating one. NewInstance and SafeDownCast
        /// build their results through this constructor.
        /// </summary>
        public vtkDataSetCollection(IntPtr native, bool bConst)
            : base(native, bConst)
        {
        }

        //
        // Dispose
        //
        private void Dispose()
        {
        }

        /// <summary>
        /// When disposing is true, the private Dispose step runs first, and base.Dispose(true) sits
        /// in finally so base cleanup happens even if that step throws. When disposing is false,
        /// only base.Dispose(false) runs.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                try
                {
                    Dispose();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }
        }
    }
}
