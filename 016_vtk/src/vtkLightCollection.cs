/*
 * Wraps a native collection limited to lights. AddItem accepts only vtkLight wrappers and
 * GetNextItem hands back vtkLight wrappers, giving a typed API over the general vtkCollection
 * base. Items go in as native pointers and come back as new managed wrappers, so the object
 * returned for a light is never the same managed instance that was added. The managed class keeps
 * no cursor: GetNextItem moves through items using native state and returns null when the native
 * call yields no item. Construction and disposal follow the same steps as the other wrappers in
 * this namespace.
 */
namespace vtk
{
    using Microsoft.VisualArts.CWrapper;
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// <para>
    /// a list of lights
    /// </para>
    ///  Summary
    /// <para>
    /// vtkLightCollection is a subclass of vtkCollection specialized for
    /// lights. It documents that the objects in the collection are vtkLights,
    /// and provides a type-safe GetNextItem() method (vtkCollection provides
    /// a general, not type-safe operator). (vtkCollections are a way to build
    /// lists of objects.)
    /// </para>
    ///  See Also
    /// <para>
    /// vtkCollection
    /// </para>
    /// </summary>
    public class vtkLightCollection : vtkCollection
    {
        
        /// <summary>
        /// Downcasts m_instance to a vtkLightCollection, then reads the class name through the
        /// vtkObjectBase view and copies it into a managed string, or returns null for a zero
        /// pointer.
        /// </summary>
        public unsafe string GetClassName()
        {
            VTK.vtkLightCollection* vtkLightCollectionInstance;
            VTK.vtkObjectBase* vtkLightCollectionInstanceAsVtkObjectBase;
            sbyte* pReturnValue;
            IntPtr vtkLightCollectionInstanceTemp = m_instance;
            vtkLightCollectionInstance = VTK.vtkLightCollection_Downcast((VTK.vtkObjectBase*)((void*)vtkLightCollectionInstanceTemp));
            if ((vtkLightCollectionInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightCollectionInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightCollectionInstance));
            pReturnValue = VTK.vtkObjectBase_GetClassName(vtkLightCollectionInstanceAsVtkObjectBase);
            IntPtr pReturnValue_Ptr = ((IntPtr)(pReturnValue));
            return Marshal.PtrToStringAnsi(pReturnValue_Ptr);
        }
        
        /// <summary>
        /// Has the native collection create a new object of its own class and wraps the returned
        /// pointer in a new vtkLightCollection with bConst false.
        /// </summary>
        public unsafe vtkLightCollection NewInstance()
        {
            VTK.vtkLightCollection* vtkLightCollectionInstance;
            VTK.vtkObjectBase* vtkLightCollectionInstanceAsVtkObjectBase;
            VTK.vtkLightCollection* pReturnValue;
            IntPtr vtkLightCollectionInstanceTemp = m_instance;
            vtkLightCollectionInstance = VTK.vtkLightCollection_Downcast((VTK.vtkObjectBase*)((void*)vtkLightCollectionInstanceTemp));
            if ((vtkLightCollectionInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightCollectionInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightCollectionInstance));
            pReturnValue = VTK.vtkLightCollection_NewInstance(vtkLightCollectionInstance);
            IntPtr pReturnValue_Ptr = ((IntPtr)(pReturnValue));
            return new vtkLightCollection(pReturnValue_Ptr, false);
        }
        
        /// <summary>
        /// Accepts any wrapped vtkObject. A null o throws NullReferenceException at
        /// GetNativePointer, and a failed vtkObject-level downcast throws ApplicationException
        /// before the collection-specific downcast is attempted.
        /// </summary>
        public static unsafe vtkLightCollection SafeDownCast(vtkObject o)
        {
            VTK.vtkObject* pOInstance;
            IntPtr oTemp = o.GetNativePointer();
            pOInstance = VTK.vtkObject_SafeDownCast(((VTK.vtkObjectBase*)((void*)oTemp)));
            if ((pOInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            VTK.vtkLightCollection* pReturnValue;
            VTK.vtkObjectBase* pOInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(pOInstance));
            // The collection-specific downcast result is converted to an IntPtr and placed in a
            // new wrapper that shares the native object with o.
            pReturnValue = VTK.vtkLightCollection_Downcast(pOInstanceAsVtkObjectBase);
            // Convert native pointer to wrapped instance
            IntPtr pReturnValue_Ptr = ((IntPtr)(pReturnValue));
            return new vtkLightCollection(pReturnValue_Ptr, false);
        }
        
        public unsafe void AddItem(vtkLight a)
        {
            // The light is checked before the collection, so a null or wrongly typed argument
            // throws before the collection is examined.
            VTK.vtkLightCollection* vtkLightCollectionInstance;
            VTK.vtkObjectBase* vtkLightCollectionInstanceAsVtkObjectBase;
            VTK.vtkLight* aInstance;
            VTK.vtkObjectBase* aInstanceAsVtkObjectBase;
            IntPtr aTemp = a.GetNativePointer();
            aInstance = VTK.vtkLight_Downcast((VTK.vtkObjectBase*)((void*)aTemp));
            if ((aInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            aInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(aInstance));
            IntPtr vtkLightCollectionInstanceTemp = m_instance;
            vtkLightCollectionInstance = VTK.vtkLightCollection_Downcast((VTK.vtkObjectBase*)((void*)vtkLightCollectionInstanceTemp));
            if ((vtkLightCollectionInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightCollectionInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightCollectionInstance));
            // Only the native light pointer is added. Adding the same light twice passes the same
            // pointer twice, and the native collection decides how that is stored.
            VTK.vtkLightCollection_AddItem(vtkLightCollectionInstance, aInstance);
        }
        
        /// <summary>
        /// <para>
        /// Get the next property in the list
        /// </para>
        /// </summary>
        public unsafe vtkLight GetNextItem()
        {
            // Takes no position argument, so the item returned depends on the traversal state kept
            // in the native collection.
            VTK.vtkLightCollection* vtkLightCollectionInstance;
            VTK.vtkObjectBase* vtkLightCollectionInstanceAsVtkObjectBase;
            VTK.vtkLight* pReturnValue;
            IntPtr vtkLightCollectionInstanceTemp = m_instance;
            vtkLightCollectionInstance = VTK.vtkLightCollection_Downcast((VTK.vtkObjectBase*)((void*)vtkLightCollectionInstanceTemp));
            if ((vtkLightCollectionInstance == null))
            {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkLightCollectionInstanceAsVtkObjectBase = ((VTK.vtkObjectBase*)(vtkLightCollectionInstance));
            pReturnValue = VTK.vtkLightCollection_GetNextItem(vtkLightCollectionInstance);
            // A null native item becomes a null return. That lets a loop such as while ((l =
            // c.GetNextItem()) != null) stop without an exception.
            if ((pReturnValue == null))
            {
                return null;
            }
            IntPtr pReturnValue_Ptr = ((IntPtr)(pReturnValue));
            // Each call builds a new wrapper, so two calls that reach the same light give two
            // distinct managed objects. Compare GetNativePointer values rather than references to
            // tell whether two results are the same light.
            return new vtkLight(pReturnValue_Ptr, false);
        }
        
        public unsafe vtkLightCollection()
            : 
                base(false)
        {
            // The flag is set only after the new native collection is stored. If creation or
            // storing throws, the finally block calls base.Dispose(true) and the exception
            // continues out of the constructor.
            bool _disposed = false;
            try
            {
                IntPtr vtkLightCollectionInstance = ((IntPtr)(VTK.vtkLightCollection_New()));
                base.SetNativePointer(vtkLightCollectionInstance);
                _disposed = true;
            }
            finally
            {
                if ((_disposed == false))
                {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Hands the flag to the vtkCollection constructor and creates no native collection.
        /// </summary>
        public vtkLightCollection([MarshalAs(UnmanagedType.U1)] bool donothing)
            : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Wraps a native collection pointer that already exists; NewInstance and SafeDownCast
        /// create their results this way.
        /// </summary>
        public vtkLightCollection(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
            : 
                base(native, bConst)
        {
        }
        
        /// <summary>
        /// The collection class has no fields of its own, so this release step does nothing.
        /// </summary>
        private void ReleaseUnmanagedResources()
        {
        }
        
        /// <summary>
        /// The disposing path runs the empty local step inside try and base.Dispose(true) inside
        /// finally. The other path goes straight to base.Dispose(false).
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if ((disposing == true))
            {
                try {
                    this.ReleaseUnmanagedResources();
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
