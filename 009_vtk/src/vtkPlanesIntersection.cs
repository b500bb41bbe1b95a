/*
 * Wraps a native planes-intersection object for managed code. Callers can give it region vertices,
 * test a point set against it, or build one from a 3D cell. Every instance method converts its
 * object arguments and then its own m_instance handle to native pointers, throwing an
 * ApplicationException on the first null, before forwarding to native code. Convert3DCell is
 * static and wraps whatever native pointer it gets back, so it needs no existing instance.
 */
namespace vtk {
   using System;
   using System.Runtime.InteropServices;
   using vtk;
   
   
   public partial class vtkPlanesIntersection : vtkPlanes {
      
      /// <summary>
      /// Uses the base-class name query on the native object. PtrToStringAnsi copies the returned
      /// char pointer into a managed string, or yields null for a zero pointer.
      /// </summary>
      public string GetClassName() {
         unsafe {
            global::vtkPlanesIntersection* native;
            IntPtr nameHandle;
            sbyte* className;
            IntPtr instance = this.m_instance;
            native = vtkPlanesIntersection__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            className = vtkObjectBase__GetClassName(((global::vtkObjectBase*)(native)));
            nameHandle = ((IntPtr)(className));
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(nameHandle);
         }
      }
      
      public vtkPlanesIntersection NewInstance() {
         unsafe {
            global::vtkPlanesIntersection* native;
            IntPtr resultHandle;
            global::vtkPlanesIntersection* result;
            IntPtr instance = this.m_instance;
            native = vtkPlanesIntersection__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = vtkPlanesIntersection.vtkPlanesIntersection__NewInstance(native);
            resultHandle = ((IntPtr)(result));
            return new vtkPlanesIntersection(resultHandle, false);
         }
      }
      
      /// <summary>
      /// The first conversion, to vtkObject, is null-checked. The second, to vtkPlanesIntersection,
      /// is wrapped as it stands. A null argument throws a NullReferenceException at
      /// GetNativePointer.
      /// </summary>
      public static vtkPlanesIntersection SafeDownCast(vtkObject o) {
         unsafe {
            global::vtkObject* obj;
            IntPtr resultHandle;
            global::vtkPlanesIntersection* result;
            IntPtr handle = o.GetNativePointer();
            obj = vtkObject__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(handle.ToPointer())));
            if ((obj == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = vtkPlanesIntersection__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(obj)));
            resultHandle = ((IntPtr)(result));
            return new vtkPlanesIntersection(resultHandle, false);
         }
      }
      
      /// <summary>
      /// Converts the points before this instance, so a failed points conversion throws even when
      /// this object is valid. The native pointer that reaches native code is the one the pts
      /// wrapper holds.
      /// </summary>
      public void SetRegionVertices(vtkPoints pts) {
         unsafe {
            global::vtkPlanesIntersection* native;
            global::vtkPoints* ptsNative;
            IntPtr instance;
            IntPtr ptsHandle = pts.GetNativePointer();
            ptsNative = vtkPoints__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(ptsHandle.ToPointer())));
            if ((ptsNative == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            instance = this.m_instance;
            native = vtkPlanesIntersection__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkPlanesIntersection.vtkPlanesIntersection__SetRegionVertices(native, ptsNative);
         }
      }
      
      /// <summary>
      /// Reads the count from the native object on every call; nothing is cached on the managed
      /// side.
      /// </summary>
      public int GetNumRegionVertices() {
         unsafe {
            global::vtkPlanesIntersection* native;
            IntPtr instance = this.m_instance;
            native = vtkPlanesIntersection__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return vtkPlanesIntersection.vtkPlanesIntersection__GetNumRegionVertices(native);
         }
      }
      
      /// <summary>
      /// Converts R to a native points pointer first, then this instance, and returns the native
      /// int result without interpreting it.
      /// </summary>
      public int IntersectsRegion(vtkPoints R) {
         unsafe {
            global::vtkPlanesIntersection* native;
            global::vtkPoints* regionNative;
            IntPtr instance;
            IntPtr regionHandle = R.GetNativePointer();
            regionNative = vtkPoints__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(regionHandle.ToPointer())));
            if ((regionNative == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            instance = this.m_instance;
            native = vtkPlanesIntersection__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return vtkPlanesIntersection.vtkPlanesIntersection__IntersectsRegion(native, regionNative);
         }
      }
      
      /// <summary>
      /// Static, so only the cell argument is converted and checked. The returned pointer is
      /// wrapped in a new vtkPlanesIntersection without a null check.
      /// </summary>
      public static vtkPlanesIntersection Convert3DCell(vtkCell cell) {
         unsafe {
            global::vtkCell* cellNative;
            IntPtr resultHandle;
            global::vtkPlanesIntersection* result;
            IntPtr cellHandle = cell.GetNativePointer();
            cellNative = vtkCell__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(cellHandle.ToPointer())));
            if ((cellNative == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = vtkPlanesIntersection.vtkPlanesIntersection__Convert3DCell(cellNative);
            resultHandle = ((IntPtr)(result));
            return new vtkPlanesIntersection(resultHandle, false);
         }
      }
      
      /// <summary>
      /// Creates the native object after the base constructor runs with false. If creation or
      /// SetNativePointer throws, created stays false and the finally block disposes the base.
      /// </summary>
      public unsafe vtkPlanesIntersection() : 
            base(false) {
         bool created = false;
         try {
            IntPtr handle = ((IntPtr)(vtkPlanesIntersection.vtkPlanesIntersection__DefaultConstructor()));
            this.SetNativePointer(handle);
            created = true;
         }
         finally {
            if ((created == false)) {
               base.Dispose(true);
            }
         }
      }
      
      public vtkPlanesIntersection([MarshalAs(UnmanagedType.U1)] bool donothing) : 
            base(donothing) {
      }
      
      public vtkPlanesIntersection(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
            base(native, bConst) {
      }
      
      private void MarshalPointersToNative() {
      }
      
      /// <summary>
      /// When disposing is true, MarshalPointersToNative runs inside a try block so that
      /// base.Dispose(true) in the finally block still runs if it throws. Its body is empty, so
      /// only the base call has any effect. When disposing is false, it is skipped and
      /// base.Dispose(false) is called directly.
      /// </summary>
      protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
         if ((disposing == true)) {
            try {
               this.MarshalPointersToNative();
            }
            finally {
               base.Dispose(true);
            }
         }
         else {
            base.Dispose(false);
         }
      }
   }
}
