/*
 * Wraps the native vtkImageEllipsoidSource. Through it, callers set and read a six-value whole
 * extent and pick one of ten output scalar types. All instance calls go through GetCheckedNative,
 * which downcasts m_instance and throws ApplicationException on IntPtr.Zero. The native object
 * therefore receives nothing unless this wrapper holds a valid pointer. The extent getter copies
 * native memory into a new managed array.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  public class vtkImageEllipsoidSource : vtkImageAlgorithm
  {
    public new string GetClassName()
    {
      IntPtr native = Module1.vtkImageEllipsoidSource_SafeDownCast(m_instance);
      if (native == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return Marshal.PtrToStringAnsi(Module1.vtkObjectBase_GetClassName(native));
    }
    
    public new vtkImageEllipsoidSource NewInstance()
    {
      IntPtr native = Module1.vtkImageEllipsoidSource_SafeDownCast(m_instance);
      if (native == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return new vtkImageEllipsoidSource(Module1.vtkImageEllipsoidSource_NewInstance(native), false);
    }
    
    public static new vtkImageEllipsoidSource SafeDownCast(vtkObject o)
    {
      IntPtr obj = Module1.vtkObject_SafeDownCast(((vtkObjectBase)o).GetNativePointer());
      if (obj == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return new vtkImageEllipsoidSource(Module1.vtkImageEllipsoidSource_SafeDownCast(obj), false);
    }
    
    public void SetWholeExtent(int minX, int maxX, int minY, int maxY, int minZ, int maxZ)
    {
      IntPtr native = GetCheckedNative();
      // Arguments go over in min/max pairs per axis (X, then Y, then Z). They are not reordered or
      // validated here.
      Module1.vtkImageEllipsoidSource_SetWholeExtent(native, minX, maxX, minY, maxY, minZ, maxZ);
    }
    
    public int[] GetWholeExtent()
    {
      IntPtr native = GetCheckedNative();
      // swig_ptr is read as six consecutive 32-bit ints. The loop below assumes at least 24
      // readable bytes there.
      IntPtr swig_ptr = Module1.vtkImageEllipsoidSource_GetWholeExtent(native);
      int[] return_vector;
      // A fresh array is filled on each call, so later changes made through the native side do not
      // show up in an array already returned.
      return_vector = new int[6];
      UInt32 count = 0;
      do {
        // The byte offset is count * 4. For example, count 0 reads bytes 0–3 into element 0, and
        // count 5 reads bytes 20–23 into element 5, the last one.
        return_vector[((int)(count))] = Marshal.ReadInt32(swig_ptr, ((int)((count * 4))));
        count = (count + 1);
      }
      while ((count < 6));
      return return_vector;
    }
    
    public void SetOutputScalarTypeToFloat()
    {
      // The ten SetOutputScalarTypeTo methods all follow this pattern: get the checked pointer,
      // then make one native call that takes no extra argument.
      Module1.vtkImageEllipsoidSource_SetOutputScalarTypeToFloat(GetCheckedNative());
    }
    
    public void SetOutputScalarTypeToDouble()
    {
      Module1.vtkImageEllipsoidSource_SetOutputScalarTypeToDouble(GetCheckedNative());
    }
    
    public void SetOutputScalarTypeToLong()
    {
      Module1.vtkImageEllipsoidSource_SetOutputScalarTypeToLong(GetCheckedNative());
    }
    
    public void SetOutputScalarTypeToUnsignedLong()
    {
      Module1.vtkImageEllipsoidSource_SetOutputScalarTypeToUnsignedLong(GetCheckedNative());
    }
    
    public void SetOutputScalarTypeToInt()
    {
      Module1.vtkImageEllipsoidSource_SetOutputScalarTypeToInt(GetCheckedNative());
    }
    
    public void SetOutputScalarTypeToUnsignedInt()
    {
      Module1.vtkImageEllipsoidSource_SetOutputScalarTypeToUnsignedInt(GetCheckedNative());
    }
    
    public void SetOutputScalarTypeToShort()
    {
      Module1.vtkImageEllipsoidSource_SetOutputScalarTypeToShort(GetCheckedNative());
    }
    
    public void SetOutputScalarTypeToUnsignedShort()
    {
      Module1.vtkImageEllipsoidSource_SetOutputScalarTypeToUnsignedShort(GetCheckedNative());
    }
    
    public void SetOutputScalarTypeToChar()
    {
      Module1.vtkImageEllipsoidSource_SetOutputScalarTypeToChar(GetCheckedNative());
    }
    
    public void SetOutputScalarTypeToUnsignedChar()
    {
      Module1.vtkImageEllipsoidSource_SetOutputScalarTypeToUnsignedChar(GetCheckedNative());
    }
    
    /// <summary>
    /// Shared by the extent and scalar-type methods so the zero check sits in one place. The other
    /// methods in this class repeat the same check inline.
    /// </summary>
    private IntPtr GetCheckedNative()
    {
      IntPtr native = Module1.vtkImageEllipsoidSource_SafeDownCast(m_instance);
      if (native == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      return native;
    }
    
    public vtkImageEllipsoidSource() : base(false)
    {
      {
        bool ___dummy = false;
        try {
          base.SetNativePointer(Module1.vtkImageEllipsoidSource_New());
          // The flag is set only after the native object is attached. Otherwise the finally block
          // disposes the partly built wrapper.
          ___dummy = true;
        } finally {
          if (!___dummy) {
            Dispose(true);
          }
        }
      }
    }
    
    public vtkImageEllipsoidSource([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }
    
    public vtkImageEllipsoidSource(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }
    
    private void CleanupNativePointer()
    {
    }
    
    /// <summary>
    /// The disposing flag reaches base.Dispose unchanged on both paths.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      if (disposing) {
        {
          try {
            
          } finally {
            base.Dispose(disposing);
          }
        }
        return;
      }
      base.Dispose(disposing);
    }
  }
}
