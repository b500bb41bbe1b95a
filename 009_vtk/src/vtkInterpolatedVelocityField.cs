/*
 * Wraps a native interpolated velocity field object so managed code can call it. Each method turns
 * the stored m_instance handle into a typed native pointer and throws an ApplicationException if
 * that conversion yields null. It then forwards its arguments to the matching native entry point.
 * Any native object that comes back is wrapped in a new managed instance, with false as the second
 * constructor argument. The only managed state is the handle held by the base class, which the
 * parameterless constructor fills by creating the native object.
 */
namespace vtk {
   using System;
   using System.Runtime.InteropServices;
   using vtk;
   
   
   public partial class vtkInterpolatedVelocityField : vtkFunctionSet {
      
      /// <summary>
      /// Casts the typed pointer back to vtkObjectBase so the base-class name query can be used.
      /// The returned char pointer is copied into a managed string by PtrToStringAnsi, which yields
      /// null for a zero pointer.
      /// </summary>
      public string GetClassName() {
         unsafe {
            global::vtkInterpolatedVelocityField* native;
            IntPtr nameHandle;
            sbyte* className;
            IntPtr instance = this.m_instance;
            native = vtkInterpolatedVelocityField__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            className = vtkObjectBase__GetClassName(((global::vtkObjectBase*)(native)));
            nameHandle = ((IntPtr)(className));
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(nameHandle);
         }
      }
      
      /// <summary>
      /// Asks the native object for a fresh instance of its own class and wraps the returned
      /// pointer; the wrapper is not tied to this one in any other way.
      /// </summary>
      public vtkInterpolatedVelocityField NewInstance() {
         unsafe {
            global::vtkInterpolatedVelocityField* native;
            IntPtr resultHandle;
            global::vtkInterpolatedVelocityField* result;
            IntPtr instance = this.m_instance;
            native = vtkInterpolatedVelocityField__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = vtkInterpolatedVelocityField.vtkInterpolatedVelocityField__NewInstance(native);
            resultHandle = ((IntPtr)(result));
            return new vtkInterpolatedVelocityField(resultHandle, false);
         }
      }
      
      /// <summary>
      /// Converts in two steps. The argument's handle must first become a vtkObject pointer, or an
      /// ApplicationException is thrown. The second conversion, to this class, is wrapped without a
      /// null check of its own. A null argument fails with a NullReferenceException at
      /// GetNativePointer.
      /// </summary>
      public static vtkInterpolatedVelocityField SafeDownCast(vtkObject o) {
         unsafe {
            global::vtkObject* obj;
            IntPtr resultHandle;
            global::vtkInterpolatedVelocityField* result;
            IntPtr handle = o.GetNativePointer();
            obj = vtkObject__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(handle.ToPointer())));
            if ((obj == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            result = vtkInterpolatedVelocityField__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(obj)));
            resultHandle = ((IntPtr)(result));
            return new vtkInterpolatedVelocityField(resultHandle, false);
         }
      }
      
      /// <summary>
      /// This overload passes a data index along with the cell id, while the next one passes the
      /// cell id alone.
      /// </summary>
      public void SetLastCellId(int c, int dataindex) {
         unsafe {
            global::vtkInterpolatedVelocityField* native;
            IntPtr instance = this.m_instance;
            native = vtkInterpolatedVelocityField__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkInterpolatedVelocityField.vtkInterpolatedVelocityField__SetLastCellId(native, c, dataindex);
         }
      }
      
      public void SetLastCellId(int c) {
         unsafe {
            global::vtkInterpolatedVelocityField* native;
            IntPtr instance = this.m_instance;
            native = vtkInterpolatedVelocityField__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkInterpolatedVelocityField.vtkInterpolatedVelocityField__SetLastCellId(native, c);
         }
      }
      
      public void ClearLastCellId() {
         unsafe {
            global::vtkInterpolatedVelocityField* native;
            IntPtr instance = this.m_instance;
            native = vtkInterpolatedVelocityField__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkInterpolatedVelocityField.vtkInterpolatedVelocityField__ClearLastCellId(native);
         }
      }
      
      public void SelectVectors(string fieldName) {
         unsafe {
            global::vtkInterpolatedVelocityField* native;
            sbyte* fieldNameChars;
            IntPtr fieldNameToFree;
            IntPtr instance;
            // StringToHGlobalAnsi copies the name into unmanaged ANSI memory because the native
            // call takes a char pointer. FreeHGlobal releases it only after the native call
            // returns, so the pointer is not valid once this method ends.
            IntPtr fieldNameHandle = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(fieldName);
            fieldNameChars = ((sbyte*)(fieldNameHandle.ToPointer()));
            instance = this.m_instance;
            native = vtkInterpolatedVelocityField__readonlyinstanceptr__to__ptr(((global::vtkObjectBase*)(instance.ToPointer())));
            if ((native == null)) {
               throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            vtkInterpolatedVelocityField.vtkInterpolatedVelocityField__SelectVectors(native, fieldNameChars);
            fieldNameToFree = ((IntPtr)(fieldNameChars));
            System.Runtime.InteropServices.Marshal.FreeHGlobal(fieldNameToFree);
         }
      }
      
      /// <summary>
      /// Passes false to the base constructor, then creates the native object and stores its
      /// handle. The created flag is set only after SetNativePointer succeeds. If either step
      /// throws, the finally block disposes the partly built base before the exception leaves the
      /// constructor.
      /// </summary>
      public unsafe vtkInterpolatedVelocityField() : 
            base(false) {
         bool created = false;
         try {
            IntPtr handle = ((IntPtr)(vtkInterpolatedVelocityField.vtkInterpolatedVelocityField__DefaultConstructor()));
            this.SetNativePointer(handle);
            created = true;
         }
         finally {
            if ((created == false)) {
               base.Dispose(true);
            }
         }
      }
      
      public vtkInterpolatedVelocityField([MarshalAs(UnmanagedType.U1)] bool donothing) : 
            base(donothing) {
      }
      
      public vtkInterpolatedVelocityField(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
            base(native, bConst) {
      }
      
      private void MarshalPointersToNative() {
      }
      
      /// <summary>
      /// Hands the disposing flag unchanged to the base class; both branches reach base.Dispose
      /// with the same value.
      /// </summary>
      protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
         if ((disposing == true)) {
            base.Dispose(true);
         }
         else {
            base.Dispose(false);
         }
      }
   }
}
