/*
 * Wraps a native object in a managed subclass of vtkDataSetAlgorithm that adds only type identity,
 * instance creation, downcasting, construction and disposal. GetClassName and NewInstance first
 * downcast the inherited m_instance pointer through Module1 and throw ApplicationException when
 * that yields IntPtr.Zero, so they stop before any further native call on a wrapper whose object
 * is not of this type. A wrapper is built either by the default constructor, which allocates a new
 * native object, or around an existing pointer.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {

 public class vtkQuadratureSchemeDictionaryGenerator : vtkDataSetAlgorithm {

   public new string GetClassName() {
      IntPtr ptr = Module1.vtkQuadratureSchemeDictionaryGeneratorSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ptr2 = Module1.vtkObjectBase_GetClassName(ptr);
      // PtrToStringAnsi reads a null-terminated ANSI string and copies it into a new managed
      // string.
      return Marshal.PtrToStringAnsi(ptr2);
   }

   public new vtkQuadratureSchemeDictionaryGenerator NewInstance() {
      IntPtr ptr = Module1.vtkQuadratureSchemeDictionaryGeneratorSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ptr2 = Module1.vtkQuadratureSchemeDictionaryGenerator_NewInstance(ptr);
      return new vtkQuadratureSchemeDictionaryGenerator(ptr2, false);
   }
   public static new vtkQuadratureSchemeDictionaryGenerator SafeDownCast(vtkObject o) {
      // A null o throws NullReferenceException here, before any native call is made.
      IntPtr ptr = Module1.vtkObjectSafeDownCast(o.GetNativePointer());
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ptr2 = Module1.vtkQuadratureSchemeDictionaryGeneratorSafeDownCast(ptr);
      return new vtkQuadratureSchemeDictionaryGenerator(ptr2, false);
   }


    public vtkQuadratureSchemeDictionaryGenerator() : base(false) {  
       bool success = false;
       try {
          IntPtr ptr = Module1.vtkQuadratureSchemeDictionaryGenerator_new();
          this.SetNativePointer(ptr);
          success = true;
       }
       finally {
          // If native allocation or SetNativePointer throws, success stays false, so the partly
          // built wrapper is disposed before the exception propagates.
          if (!success) {
             this.Dispose(true);
          }
       }
    }




    public vtkQuadratureSchemeDictionaryGenerator([MarshalAs(UnmanagedType.U1)]bool donothing) : base(donothing) {
    }

    public vtkQuadratureSchemeDictionaryGenerator(IntPtr native,[MarshalAs(UnmanagedType.U1)]bool bConst) : base(native,bConst) {
    }

    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
      if (disposing) {
        try {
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
