/*
 * Wraps a native picker object for managed callers. Each method first passes the handle in
 * m_instance through the native downcast for this class and throws ApplicationException if that
 * yields zero. Only then does it call the matching native entry point. Strings come back as ANSI
 * text, and returned objects are wrapped in new managed instances. The constructors either create
 * a fresh native object or adopt a pointer they are given.
 */
using System;
using System.Runtime.InteropServices;
using vtk;

namespace vtk
{
  public partial class vtkAbstractPropPicker : vtkAbstractPicker
      {
          
          public string GetClassName()
          {
                unsafe {
                      // This cast guards the native call: a handle that is not of this native
                      // class throws here instead of being passed on.
                      void* mySelf = vtkAbstractPropPicker_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      sbyte* ptrRetVal = (sbyte*)vtkAbstractPropPicker_GetClassName(mySelf);
                      IntPtr retVal = (IntPtr)ptrRetVal;
                      return Marshal.PtrToStringAnsi(retVal);
                }
          }
          
          public vtkAbstractPropPicker NewInstance()
          {
                unsafe {
                      void* mySelf = vtkAbstractPropPicker_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      void* ptrRetVal = vtkAbstractPropPicker_NewInstance(mySelf);
                      IntPtr retVal = (IntPtr)ptrRetVal;
                      // A new managed wrapper is allocated on every call, and false is handed to
                      // the base constructor as bConst.
                      return new vtkAbstractPropPicker(retVal, false);
                }
          }
          

          /// <summary>
          /// base(false) sets up the wrapper without a native object. The native New call then
          /// creates one, and SetNativePointer attaches it.
          /// </summary>
          public vtkAbstractPropPicker() : base(false)
          {
                bool ownsInstance = false;
                try
                {
                      unsafe {
                           IntPtr ptr = (IntPtr)vtkAbstractPropPicker_New();
                           SetNativePointer(ptr);
                           ownsInstance = true;
                      }
                }
                finally
                {
                      // If creating or attaching the native object threw, ownsInstance is still
                      // false. The half-built wrapper is then disposed before the exception leaves
                      // the constructor.
                      if (!ownsInstance)
                      {
                           base.Dispose(true);
                      }
                }
          }
          
          public vtkAbstractPropPicker(
              [MarshalAs(UnmanagedType.U1)] bool donothing
          ) : base(donothing)
          {
          }
          
          public vtkAbstractPropPicker(
              IntPtr native,
              [MarshalAs(UnmanagedType.U1)] bool bConst
          ) : base(native, bConst)
          {
          }
          
          private void vtkAbstractPropPicker_base_finalize()
          {
          }
          
          protected override void Dispose(
              [MarshalAs(UnmanagedType.U1)] bool a
          )
          {
                // Both branches pass the flag on unchanged to base.Dispose, so all release work is
                // left to the base class.
                if (a)
                {
                      try
                      {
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
