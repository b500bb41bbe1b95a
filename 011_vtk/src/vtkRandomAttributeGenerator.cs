/*
 * Exposes a native object derived from vtkDataSetAlgorithm whose managed surface is a set of
 * argument-free switches: one setter per data type from bit through double, plus On/Off pairs for
 * point data, cell data and both. Each switch downcasts the inherited m_instance pointer through
 * Module1, throws ApplicationException on IntPtr.Zero, and forwards to its own native function. No
 * flag or type choice is stored in managed code, so the chosen settings live on the native object,
 * and the native side decides how repeated or conflicting calls combine.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk {

 public class vtkRandomAttributeGenerator : vtkDataSetAlgorithm {

   public new string GetClassName() {
      IntPtr ptr = Module1.vtkRandomAttributeGeneratorSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ptr2 = Module1.vtkObjectBase_GetClassName(ptr);
      // The ANSI string is copied into managed memory, so the returned string does not depend on
      // how long the native buffer lives.
      return Marshal.PtrToStringAnsi(ptr2);
   }

   /// <summary>
   /// Asks the native object for a new instance of its own class and wraps that pointer with bConst
   /// false.
   /// </summary>
   public new vtkRandomAttributeGenerator NewInstance() {
      IntPtr ptr = Module1.vtkRandomAttributeGeneratorSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ptr2 = Module1.vtkRandomAttributeGenerator_NewInstance(ptr);
      return new vtkRandomAttributeGenerator(ptr2, false);
   }
   /// <summary>
   /// A null o throws NullReferenceException before any native call. A zero result from the generic
   /// downcast raises ApplicationException.
   /// </summary>
   public static new vtkRandomAttributeGenerator SafeDownCast(vtkObject o) {
      IntPtr ptr = Module1.vtkObjectSafeDownCast(o.GetNativePointer());
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      IntPtr ptr2 = Module1.vtkRandomAttributeGeneratorSafeDownCast(ptr);
      return new vtkRandomAttributeGenerator(ptr2, false);
   }

   /// <summary>
   /// Each SetDataTypeTo method takes no argument and calls its own native entry point, so a type
   /// is chosen by which method is called, not by passing a code number.
   /// </summary>
   public void SetDataTypeToBit() {
      IntPtr ptr = Module1.vtkRandomAttributeGeneratorSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkRandomAttributeGenerator_SetDataTypeToBit(ptr);
   }

   public void SetDataTypeToChar() {
      IntPtr ptr = Module1.vtkRandomAttributeGeneratorSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkRandomAttributeGenerator_SetDataTypeToChar(ptr);
   }

   public void SetDataTypeToUnsignedChar() {
      IntPtr ptr = Module1.vtkRandomAttributeGeneratorSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkRandomAttributeGenerator_SetDataTypeToUnsignedChar(ptr);
   }

   public void SetDataTypeToShort() {
      IntPtr ptr = Module1.vtkRandomAttributeGeneratorSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkRandomAttributeGenerator_SetDataTypeToShort(ptr);
   }

   public void SetDataTypeToUnsignedShort() {
      IntPtr ptr = Module1.vtkRandomAttributeGeneratorSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkRandomAttributeGenerator_SetDataTypeToUnsignedShort(ptr);
   }

   public void SetDataTypeToInt() {
      IntPtr ptr = Module1.vtkRandomAttributeGeneratorSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkRandomAttributeGenerator_SetDataTypeToInt(ptr);
   }

   public void SetDataTypeToUnsignedInt() {
      IntPtr ptr = Module1.vtkRandomAttributeGeneratorSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkRandomAttributeGenerator_SetDataTypeToUnsignedInt(ptr);
   }

   /// <summary>
   /// Long and UnsignedLong map to their own native functions. The managed wrapper does no size
   /// conversion, so the width is whatever the native side uses.
   /// </summary>
   public void SetDataTypeToLong() {
      IntPtr ptr = Module1.vtkRandomAttributeGeneratorSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkRandomAttributeGenerator_SetDataTypeToLong(ptr);
   }

   public void SetDataTypeToUnsignedLong() {
      IntPtr ptr = Module1.vtkRandomAttributeGeneratorSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkRandomAttributeGenerator_SetDataTypeToUnsignedLong(ptr);
   }

   public void SetDataTypeToFloat() {
      IntPtr ptr = Module1.vtkRandomAttributeGeneratorSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkRandomAttributeGenerator_SetDataTypeToFloat(ptr);
   }

   public void SetDataTypeToDouble() {
      IntPtr ptr = Module1.vtkRandomAttributeGeneratorSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkRandomAttributeGenerator_SetDataTypeToDouble(ptr);
   }

   /// <summary>
   /// Point-data and cell-data switches are separate native calls. In this wrapper, turning one on
   /// does not touch the other.
   /// </summary>
   public void GenerateAllPointDataOn() {
      IntPtr ptr = Module1.vtkRandomAttributeGeneratorSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkRandomAttributeGenerator_GenerateAllPointDataOn(ptr);
   }

   public void GenerateAllPointDataOff() {
      IntPtr ptr = Module1.vtkRandomAttributeGeneratorSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkRandomAttributeGenerator_GenerateAllPointDataOff(ptr);
   }

   public void GenerateAllCellDataOn() {
      IntPtr ptr = Module1.vtkRandomAttributeGeneratorSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkRandomAttributeGenerator_GenerateAllCellDataOn(ptr);
   }

   public void GenerateAllCellDataOff() {
      IntPtr ptr = Module1.vtkRandomAttributeGeneratorSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkRandomAttributeGenerator_GenerateAllCellDataOff(ptr);
   }

   /// <summary>
   /// GenerateAllDataOn and GenerateAllDataOff are distinct native calls, not combinations of the
   /// point and cell switches. Any effect on those switches happens natively.
   /// </summary>
   public void GenerateAllDataOn() {
      IntPtr ptr = Module1.vtkRandomAttributeGeneratorSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkRandomAttributeGenerator_GenerateAllDataOn(ptr);
   }

   public void GenerateAllDataOff() {
      IntPtr ptr = Module1.vtkRandomAttributeGeneratorSafeDownCast(m_instance);
      if (ptr == IntPtr.Zero)
         throw new ApplicationException("Could not downcast pointer to native class.");
      Module1.vtkRandomAttributeGenerator_GenerateAllDataOff(ptr);
   }


    public vtkRandomAttributeGenerator() : base(false) {  
       bool success = false;
       try {
          IntPtr ptr = Module1.vtkRandomAttributeGenerator_new();
          this.SetNativePointer(ptr);
          success = true;
       }
       finally {
          if (!success) {
             // If allocation or SetNativePointer throws, success stays false and Dispose(true)
             // runs on the partly built wrapper before the exception continues.
             this.Dispose(true);
          }
       }
    }




    /// <summary>
    /// Passes donothing to the base constructor unchanged. No native object is allocated here.
    /// </summary>
    public vtkRandomAttributeGenerator([MarshalAs(UnmanagedType.U1)]bool donothing) : base(donothing) {
    }

    /// <summary>
    /// Wraps an existing native pointer by passing it and bConst to the base. NewInstance and
    /// SafeDownCast build their results through this constructor.
    /// </summary>
    public vtkRandomAttributeGenerator(IntPtr native,[MarshalAs(UnmanagedType.U1)]bool bConst) : base(native,bConst) {
    }

    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing) {
      if (disposing) {
        // The try is empty and has a finally: this class holds nothing of its own, and both
        // branches forward the flag to the base Dispose.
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
