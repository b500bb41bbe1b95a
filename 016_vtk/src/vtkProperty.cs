/*
 * Wraps a native rendering property object for .NET, keeping its native pointer in the m_instance
 * field inherited from vtkObject and forwarding calls to entry points in the vtkRenderingDotNet
 * library. Before each native call, every public instance method except the constructors and
 * Dispose checks that pointer with the property downcast entry point and throws
 * ApplicationException when the check yields zero. Strings go out as unmanaged ANSI copies, which
 * are freed after the call. Strings and arrays that come back are copied into managed values.
 * Native objects that come back are wrapped in new managed instances through the (IntPtr, bool)
 * constructor, always with false.
 */
namespace vtk
{

using System;
using System.Runtime.InteropServices;
/// <summary>
/// Inherits m_instance, GetNativePointer, SetNativePointer and the base disposal path from
/// vtkObject. GetClassName and NewInstance are declared with new, so they hide the base members
/// rather than override them. A call made through a vtkObject-typed reference therefore reaches the
/// base versions, not these.
/// </summary>
public class vtkProperty : vtkObject {
   public new string GetClassName()
   {
      // The downcast is repeated on every call instead of once at construction. If m_instance does
      // not hold a native property, the method fails here with ApplicationException and never
      // reaches the class-name entry point.
      IntPtr ptr = vtkPropertySafeDownCast_19(this.m_instance);
      if (ptr == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
            IntPtr cppPtr = vtkPropertyGetClassName_17(ptr);
      // PtrToStringAnsi copies the native characters up to the first null into a new managed
      // string and frees nothing on the native side. A zero pointer would come back as a null
      // string.
      string str = Marshal.PtrToStringAnsi(cppPtr);
      return str;
   }
   public new vtkProperty NewInstance()
   {
      IntPtr ptr = vtkPropertySafeDownCast_19(this.m_instance);
      if (ptr == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
            IntPtr cppPtr = vtkPropertyNewInstance_18(ptr);
      // The returned pointer is wrapped directly, with no downcast check of its own, so whatever
      // the native call returns becomes the new wrapper's instance.
      vtkProperty retObj = new vtkProperty(cppPtr, false);
      return retObj;
   }
   /// <summary>
   /// Casts in two stages: first to a native vtkObject, then to a property. Only a failure of the
   /// first stage raises the exception; a failure of the second returns null. A null o throws
   /// NullReferenceException at GetNativePointer, before any native call.
   /// </summary>
   public static vtkProperty SafeDownCast(vtkObject o)
   {
      // The cast to vtkObjectBase only picks the GetNativePointer implementation. The native
      // vtkObject downcast that follows is the first of the two checks.
      IntPtr cppPtr1 = ((vtkObjectBase)o).GetNativePointer();
      IntPtr cppPtr = vtkObjectSafeDownCast(cppPtr1);
      if (cppPtr == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr iPtr = vtkPropertySafeDownCast_19(cppPtr);
      if (iPtr == IntPtr.Zero)
      {
         return null;
      }
      vtkProperty retObj = new vtkProperty(iPtr, false);
      return retObj;
   }
   public void DeepCopy(vtkProperty p)
   {
      // The argument p is checked before this. A p that is not a native property throws before the
      // receiver is examined, and a null p throws NullReferenceException at GetNativePointer.
      IntPtr temp5 = p.GetNativePointer();
      IntPtr ptr5 = vtkPropertySafeDownCast_19(temp5);
      if (ptr5 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr temp4 = this.m_instance;
      IntPtr ptr4 = vtkPropertySafeDownCast_19(temp4);
      if (ptr4 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
            // The receiver's pointer goes first and p's pointer second, matching the A_0 and A_1
            // order of the import.
            vtkPropertyDeepCopy_20(ptr4, ptr5);
   }
   /// <summary>
   /// The three interpolation setters differ only in their entry point. Each takes no argument, so
   /// a mode can be chosen only through these calls.
   /// </summary>
   public void SetInterpolationToFlat()
   {
      IntPtr temp0 = this.m_instance;
      IntPtr ptr0 = vtkPropertySafeDownCast_19(temp0);
      if (ptr0 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
            vtkPropertySetInterpolationToFlat_21(ptr0);
   }
   public void SetInterpolationToGouraud()
   {
      IntPtr temp1 = this.m_instance;
      IntPtr ptr1 = vtkPropertySafeDownCast_19(temp1);
      if (ptr1 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
            vtkPropertySetInterpolationToGouraud_22(ptr1);
   }
   public void SetInterpolationToPhong()
   {
      IntPtr temp2 = this.m_instance;
      IntPtr ptr2 = vtkPropertySafeDownCast_19(temp2);
      if (ptr2 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
            vtkPropertySetInterpolationToPhong_23(ptr2);
   }
   public string GetInterpolationAsString()
   {
      IntPtr ptr = vtkPropertySafeDownCast_19(this.m_instance);
      if (ptr == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
            // Reads the current interpolation back as text, by the same string path as
            // GetClassName.
            IntPtr cppPtr = vtkPropertyGetInterpolationAsString_24(ptr);
      string str = Marshal.PtrToStringAnsi(cppPtr);
      return str;
   }
   /// <summary>
   /// Like the interpolation setters, the three representation setters choose a mode solely by
   /// which native entry point they call.
   /// </summary>
   public void SetRepresentationToPoints()
   {
      IntPtr temp0 = this.m_instance;
      IntPtr ptr0 = vtkPropertySafeDownCast_19(temp0);
      if (ptr0 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
            vtkPropertySetRepresentationToPoints_25(ptr0);
   }
   public void SetRepresentationToWireframe()
   {
      IntPtr temp1 = this.m_instance;
      IntPtr ptr1 = vtkPropertySafeDownCast_19(temp1);
      if (ptr1 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
            vtkPropertySetRepresentationToWireframe_26(ptr1);
   }
   public void SetRepresentationToSurface()
   {
      IntPtr temp2 = this.m_instance;
      IntPtr ptr2 = vtkPropertySafeDownCast_19(temp2);
      if (ptr2 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
            vtkPropertySetRepresentationToSurface_27(ptr2);
   }
   public string GetRepresentationAsString()
   {
      IntPtr ptr = vtkPropertySafeDownCast_19(this.m_instance);
      if (ptr == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
            // The text is built from the current native representation state, so it reflects the
            // most recent of the three setters above.
            IntPtr cppPtr = vtkPropertyGetRepresentationAsString_28(ptr);
      string str = Marshal.PtrToStringAnsi(cppPtr);
      return str;
   }
   /// <summary>
   /// The three components are passed through unchanged, with no range check or clamping on this
   /// side.
   /// </summary>
   public void SetColor(double r, double g, double  b)
   {
      IntPtr temp3 = this.m_instance;
      IntPtr ptr3 = vtkPropertySafeDownCast_19(temp3);
      if (ptr3 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // The components are passed in r, g, b order as A_1, A_2, A_3.
      vtkPropertySetColor_29(ptr3, r, g, b);
   }
   public double[] GetColor()
   {
      IntPtr temp2 = this.m_instance;
      IntPtr ptr2 = vtkPropertySafeDownCast_19(temp2);
      if (ptr2 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // The native side returns a pointer to doubles rather than an array, so the length of 3 is
      // fixed here and not reported by the call.
      IntPtr retPtr = vtkPropertyGetColor_30(ptr2);
      // The values are copied into a fresh managed array, so a caller who changes the result does
      // not touch native state.
      double[] retArr = new double[3];
      for (uint i = 0; i < 3; ++i)
      {
      unsafe
      {
      // The unsafe block indexes the native buffer as doubles. For i = 0, 1 and 2 the reads fall
      // at byte offsets 0, 8 and 16.
      retArr[i] = ((double*)retPtr.ToPointer())[i];
      }
      }
      return retArr;
   }
   /// <summary>
   /// The material is downcast before this object. A wrong material type throws first, and a null
   /// arg0 throws NullReferenceException at GetNativePointer.
   /// </summary>
   public void LoadMaterial(vtkXMLMaterial arg0)
   {
      IntPtr temp3 = ((vtkObjectBase)arg0).GetNativePointer();
      IntPtr ptr3 = vtkXMLMaterialSafeDownCast(temp3);
      if (ptr3 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr temp2 = this.m_instance;
      IntPtr ptr2 = vtkPropertySafeDownCast_19(temp2);
      if (ptr2 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
            vtkPropertyLoadMaterial_31(ptr2, ptr3);
   }
   public void LoadMaterial(string name)
   {
      // StringToHGlobalAnsi allocates an unmanaged, null-terminated copy using the system ANSI
      // code page. A null name yields IntPtr.Zero, and the native call then receives a zero
      // pointer.
      IntPtr temp3 = Marshal.StringToHGlobalAnsi(name);
      IntPtr cname3  = temp3;
      IntPtr temp2 = this.m_instance;
      IntPtr ptr2 = vtkPropertySafeDownCast_19(temp2);
      if (ptr2 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
            vtkPropertyLoadMaterial_32(ptr2, cname3);
      // The unmanaged copy is released only after the native call has returned, so the native side
      // can read it for the whole duration of the call.
      Marshal.FreeHGlobal(cname3);
   }
   public void LoadMaterialFromString(string materialxml)
   {
      // The whole XML document is converted to a single ANSI buffer, so characters with no mapping
      // in the current code page are not passed through unchanged.
      IntPtr temp3 = Marshal.StringToHGlobalAnsi(materialxml);
      IntPtr cmaterialxml3  = temp3;
      IntPtr temp2 = this.m_instance;
      IntPtr ptr2 = vtkPropertySafeDownCast_19(temp2);
      if (ptr2 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
            vtkPropertyLoadMaterialFromString_33(ptr2, cmaterialxml3);
      Marshal.FreeHGlobal(cmaterialxml3);
   }
   /// <summary>
   /// The nine AddShaderVariable overloads share one shape: a name plus one to three numbers of
   /// type double, float or int. C# overload resolution picks the entry point, so ("v", 1, 2)
   /// reaches _39, ("v", 1f, 2f) reaches _38 and ("v", 1.0, 2.0) reaches _37.
   /// </summary>
   public void AddShaderVariable(string name, double v1, double v2, double v3)
   {
      IntPtr temp4 = Marshal.StringToHGlobalAnsi(name);
      IntPtr cname4  = temp4;
      IntPtr temp3 = this.m_instance;
      IntPtr ptr3 = vtkPropertySafeDownCast_19(temp3);
      if (ptr3 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // The three values travel as native doubles, in the order given.
      vtkPropertyAddShaderVariable_34(ptr3, cname4, v1, v2, v3);
      Marshal.FreeHGlobal(cname4);
   }
   public void AddShaderVariable(string name, float v1, float v2, float  v3)
   {
      IntPtr temp4 = Marshal.StringToHGlobalAnsi(name);
      IntPtr cname4  = temp4;
      IntPtr temp3 = this.m_instance;
      IntPtr ptr3 = vtkPropertySafeDownCast_19(temp3);
      if (ptr3 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // The values stay single precision across the boundary and are not widened to double.
      vtkPropertyAddShaderVariable_35(ptr3, cname4, v1, v2, v3);
      Marshal.FreeHGlobal(cname4);
   }
   public void AddShaderVariable(string name, int v1, int v2, int  v3)
   {
      IntPtr temp4 = Marshal.StringToHGlobalAnsi(name);
      IntPtr cname4  = temp4;
      IntPtr temp3 = this.m_instance;
      IntPtr ptr3 = vtkPropertySafeDownCast_19(temp3);
      if (ptr3 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // The integer overload keeps the values as int, so no rounding happens on this side.
      vtkPropertyAddShaderVariable_36(ptr3, cname4, v1, v2, v3);
      Marshal.FreeHGlobal(cname4);
   }
   public void AddShaderVariable(string name, double v1, double  v2)
   {
      IntPtr temp3 = Marshal.StringToHGlobalAnsi(name);
      IntPtr cname3  = temp3;
      IntPtr temp2 = this.m_instance;
      IntPtr ptr2 = vtkPropertySafeDownCast_19(temp2);
      if (ptr2 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
      vtkPropertyAddShaderVariable_37(ptr2, cname3, v1, v2);
      Marshal.FreeHGlobal(cname3);
   }
   public void AddShaderVariable(string name, float v1, float  v2)
   {
      IntPtr temp3 = Marshal.StringToHGlobalAnsi(name);
      IntPtr cname3  = temp3;
      IntPtr temp2 = this.m_instance;
      IntPtr ptr2 = vtkPropertySafeDownCast_19(temp2);
      if (ptr2 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
      vtkPropertyAddShaderVariable_38(ptr2, cname3, v1, v2);
      Marshal.FreeHGlobal(cname3);
   }
   public void AddShaderVariable(string name, int v1, int  v2)
   {
      IntPtr temp3 = Marshal.StringToHGlobalAnsi(name);
      IntPtr cname3  = temp3;
      IntPtr temp2 = this.m_instance;
      IntPtr ptr2 = vtkPropertySafeDownCast_19(temp2);
      if (ptr2 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
      vtkPropertyAddShaderVariable_39(ptr2, cname3, v1, v2);
      Marshal.FreeHGlobal(cname3);
   }
   public void AddShaderVariable(string name, double  v)
   {
      IntPtr temp3 = Marshal.StringToHGlobalAnsi(name);
      IntPtr cname3  = temp3;
      IntPtr temp2 = this.m_instance;
      IntPtr ptr2 = vtkPropertySafeDownCast_19(temp2);
      if (ptr2 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
      vtkPropertyAddShaderVariable_40(ptr2, cname3, v);
      Marshal.FreeHGlobal(cname3);
   }
   public void AddShaderVariable(string name, float  v)
   {
      IntPtr temp3 = Marshal.StringToHGlobalAnsi(name);
      IntPtr cname3  = temp3;
      IntPtr temp2 = this.m_instance;
      IntPtr ptr2 = vtkPropertySafeDownCast_19(temp2);
      if (ptr2 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
      vtkPropertyAddShaderVariable_41(ptr2, cname3, v);
      Marshal.FreeHGlobal(cname3);
   }
   public void AddShaderVariable(string name, int  v)
   {
      IntPtr temp3 = Marshal.StringToHGlobalAnsi(name);
      IntPtr cname3  = temp3;
      IntPtr temp2 = this.m_instance;
      IntPtr ptr2 = vtkPropertySafeDownCast_19(temp2);
      if (ptr2 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
      vtkPropertyAddShaderVariable_42(ptr2, cname3, v);
      Marshal.FreeHGlobal(cname3);
   }
   /// <summary>
   /// The unit number is passed through unchecked. The texture is downcast before this object, and
   /// a null texture throws at GetNativePointer.
   /// </summary>
   public void SetTexture(int unit, vtkTexture  texture)
   {
      IntPtr temp3 = ((vtkObjectBase)texture).GetNativePointer();
      IntPtr ptr3 = vtkTextureSafeDownCast(temp3);
      if (ptr3 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr temp2 = this.m_instance;
      IntPtr ptr2 = vtkPropertySafeDownCast_19(temp2);
      if (ptr2 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
      vtkPropertySetTexture_43(ptr2, unit, ptr3);
   }
   public void SetTexture(string name, vtkTexture  texture)
   {
      // The name is allocated before either downcast.
      IntPtr temp3 = Marshal.StringToHGlobalAnsi(name);
      IntPtr cname3  = temp3;
      IntPtr temp2 = ((vtkObjectBase)texture).GetNativePointer();
      IntPtr ptr2 = vtkTextureSafeDownCast(temp2);
      if (ptr2 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr temp1 = this.m_instance;
      IntPtr ptr1 = vtkPropertySafeDownCast_19(temp1);
      if (ptr1 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // The name pointer sits between the property and the texture pointers, following the A_0,
      // A_1, A_2 order of the _44 import.
      vtkPropertySetTexture_44(ptr1, cname3, ptr2);
      Marshal.FreeHGlobal(cname3);
   }
   public vtkTexture GetTexture(int  unit)
   {
      IntPtr temp1 = this.m_instance;
      IntPtr ptr1 = vtkPropertySafeDownCast_19(temp1);
      if (ptr1 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
            // The result is wrapped without a downcast or a zero check, so an empty slot produces
            // a wrapper around a zero pointer rather than null.
            IntPtr cppPtr = vtkPropertyGetTexture_45(ptr1, unit);
      vtkTexture retObj = new vtkTexture(cppPtr, false);
      return retObj;
   }
   public vtkTexture GetTexture(string  name)
   {
      IntPtr temp3 = Marshal.StringToHGlobalAnsi(name);
      IntPtr cname3  = temp3;
      IntPtr temp2 = this.m_instance;
      IntPtr ptr2 = vtkPropertySafeDownCast_19(temp2);
      if (ptr2 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
            IntPtr cppPtr = vtkPropertyGetTexture_46(ptr2, cname3);
      vtkTexture retObj = new vtkTexture(cppPtr, false);
      // The unmanaged name is freed after the wrapper is built. The wrapper holds only cppPtr, not
      // the name buffer.
      Marshal.FreeHGlobal(cname3);
      return retObj;
   }
   public void RemoveTexture(string name)
   {
      IntPtr temp2 = Marshal.StringToHGlobalAnsi(name);
      IntPtr cname2  = temp2;
      IntPtr temp1 = this.m_instance;
      IntPtr ptr1 = vtkPropertySafeDownCast_19(temp1);
      if (ptr1 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // Removal by name uses the same allocate, call, free sequence as the other string overloads.
      vtkPropertyRemoveTexture_47(ptr1, cname2);
      Marshal.FreeHGlobal(cname2);
   }
   public void RemoveTexture(int  unit)
   {
      IntPtr temp1 = this.m_instance;
      IntPtr ptr1 = vtkPropertySafeDownCast_19(temp1);
      if (ptr1 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // Removal by unit passes the int straight through, with no string allocation.
      vtkPropertyRemoveTexture_48(ptr1, unit);
   }
   public void RemoveAllTextures()
   {
      IntPtr temp1 = this.m_instance;
      IntPtr ptr1 = vtkPropertySafeDownCast_19(temp1);
      if (ptr1 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // Clears every texture slot in a single native call, regardless of whether the slot was set
      // by unit or by name.
      vtkPropertyRemoveAllTextures_49(ptr1);
   }
   public int GetNumberOfTextures()
   {
      IntPtr temp1 = this.m_instance;
      IntPtr ptr1 = vtkPropertySafeDownCast_19(temp1);
      if (ptr1 == IntPtr.Zero)
      {
         throw new ApplicationException("Could not downcast pointer to native class.");
      }
            // The count comes back as a plain int, without any marshaling.
            int retVal = vtkPropertyGetNumberOfTextures_50(ptr1);
      return retVal;
   }
   /// <summary>
   /// The base is built with false, and then the native object is created and attached. The created
   /// flag stays false if vtkPropertyNew_16 or SetNativePointer throws.
   /// </summary>
   public vtkProperty() : base(false) {
      bool created = false;
      try {
         IntPtr newPtr = vtkPropertyNew_16();
         SetNativePointer(newPtr);
         created = true;
      } finally {
         if (!created) {
            // On a failed creation the base is disposed before the exception leaves the
            // constructor, so the half-built wrapper does not wait for finalization.
            base.Dispose(true);
         }
      }
   }
   /// <summary>
   /// Passes the flag straight to the base and creates no native object here.
   /// </summary>
   public vtkProperty(bool donothing) : base(donothing) {
      
   }
   /// <summary>
   /// Adopts a native pointer that already exists. Every method in this class that wraps a returned
   /// native object calls this constructor with bConst set to false.
   /// </summary>
   public vtkProperty(IntPtr native, bool bConst) : base(native, bConst) {
      
   }
   /// <summary>
   /// When A_1 is true, the return inside try still runs the finally block, so base.Dispose(true)
   /// follows Dispose_wrapped_0 even if that call throws. When A_1 is false, only
   /// base.Dispose(false) runs.
   /// </summary>
   protected override void Dispose(bool A_1)  {
            if (A_1) {
         try {
            Dispose_wrapped_0();
            return;
         } finally {
            base.Dispose(true);
         }
      }
      base.Dispose(false);
   }
   /// <summary>
   /// Has an empty body, so disposing with true amounts to calling base.Dispose(true).
   /// </summary>
   private void Dispose_wrapped_0()  {
   }
/// <summary>
/// Every import binds to vtkRenderingDotNet through an entry point prefixed CSharp_. The numeric
/// suffixes keep the overloaded native functions distinct. Strings are declared as IntPtr, so
/// marshaling is done by hand in the methods above.
/// </summary>
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkObjectSafeDownCast")]
   private static extern IntPtr vtkObjectSafeDownCast(IntPtr A_0);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkXMLMaterialSafeDownCast")]
   private static extern IntPtr vtkXMLMaterialSafeDownCast(IntPtr A_0);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkTextureSafeDownCast")]
   private static extern IntPtr vtkTextureSafeDownCast(IntPtr A_0);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertyGetClassName_17")]
   private static extern IntPtr vtkPropertyGetClassName_17(IntPtr A_0);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertyNewInstance_18")]
   private static extern IntPtr vtkPropertyNewInstance_18(IntPtr A_0);
/// <summary>
/// Every instance method relies on this entry point to check a pointer. A zero return from it is
/// the condition behind each ApplicationException here.
/// </summary>
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertySafeDownCast_19")]
   private static extern IntPtr vtkPropertySafeDownCast_19(IntPtr A_0);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertyDeepCopy_20")]
   private static extern void vtkPropertyDeepCopy_20(IntPtr A_0, IntPtr A_1);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertySetInterpolationToFlat_21")]
   private static extern void vtkPropertySetInterpolationToFlat_21(IntPtr A_0);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertySetInterpolationToGouraud_22")]
   private static extern void vtkPropertySetInterpolationToGouraud_22(IntPtr A_0);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertySetInterpolationToPhong_23")]
   private static extern void vtkPropertySetInterpolationToPhong_23(IntPtr A_0);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertyGetInterpolationAsString_24")]
   private static extern IntPtr vtkPropertyGetInterpolationAsString_24(IntPtr A_0);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertySetRepresentationToPoints_25")]
   private static extern void vtkPropertySetRepresentationToPoints_25(IntPtr A_0);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertySetRepresentationToWireframe_26")]
   private static extern void vtkPropertySetRepresentationToWireframe_26(IntPtr A_0);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertySetRepresentationToSurface_27")]
   private static extern void vtkPropertySetRepresentationToSurface_27(IntPtr A_0);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertyGetRepresentationAsString_28")]
   private static extern IntPtr vtkPropertyGetRepresentationAsString_28(IntPtr A_0);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertySetColor_29")]
   private static extern void vtkPropertySetColor_29(IntPtr A_0, double A_1, double A_2, double A_3);
/// <summary>
/// Returns a raw pointer. GetColor reads exactly three doubles from it.
/// </summary>
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertyGetColor_30")]
   private static extern IntPtr vtkPropertyGetColor_30(IntPtr A_0);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertyLoadMaterial_31")]
   private static extern void vtkPropertyLoadMaterial_31(IntPtr A_0, IntPtr A_1);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertyLoadMaterial_32")]
   private static extern void vtkPropertyLoadMaterial_32(IntPtr A_0, IntPtr A_1);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertyLoadMaterialFromString_33")]
   private static extern void vtkPropertyLoadMaterialFromString_33(IntPtr A_0, IntPtr A_1);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertyAddShaderVariable_34")]
   private static extern void vtkPropertyAddShaderVariable_34(IntPtr A_0, IntPtr A_1, double A_2, double A_3, double A_4);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertyAddShaderVariable_35")]
   private static extern void vtkPropertyAddShaderVariable_35(IntPtr A_0, IntPtr A_1, float A_2, float A_3, float A_4);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertyAddShaderVariable_36")]
   private static extern void vtkPropertyAddShaderVariable_36(IntPtr A_0, IntPtr A_1, int A_2, int A_3, int A_4);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertyAddShaderVariable_37")]
   private static extern void vtkPropertyAddShaderVariable_37(IntPtr A_0, IntPtr A_1, double A_2, double A_3);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertyAddShaderVariable_38")]
   private static extern void vtkPropertyAddShaderVariable_38(IntPtr A_0, IntPtr A_1, float A_2, float A_3);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertyAddShaderVariable_39")]
   private static extern void vtkPropertyAddShaderVariable_39(IntPtr A_0, IntPtr A_1, int A_2, int A_3);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertyAddShaderVariable_40")]
   private static extern void vtkPropertyAddShaderVariable_40(IntPtr A_0, IntPtr A_1, double A_2);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertyAddShaderVariable_41")]
   private static extern void vtkPropertyAddShaderVariable_41(IntPtr A_0, IntPtr A_1, float A_2);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertyAddShaderVariable_42")]
   private static extern void vtkPropertyAddShaderVariable_42(IntPtr A_0, IntPtr A_1, int A_2);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertySetTexture_43")]
   private static extern void vtkPropertySetTexture_43(IntPtr A_0, int A_1, IntPtr A_2);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertySetTexture_44")]
   private static extern void vtkPropertySetTexture_44(IntPtr A_0, IntPtr A_1, IntPtr A_2);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertyGetTexture_45")]
   private static extern IntPtr vtkPropertyGetTexture_45(IntPtr A_0, int A_1);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertyGetTexture_46")]
   private static extern IntPtr vtkPropertyGetTexture_46(IntPtr A_0, IntPtr A_1);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertyRemoveTexture_47")]
   private static extern void vtkPropertyRemoveTexture_47(IntPtr A_0, IntPtr A_1);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertyRemoveTexture_48")]
   private static extern void vtkPropertyRemoveTexture_48(IntPtr A_0, int A_1);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertyRemoveAllTextures_49")]
   private static extern void vtkPropertyRemoveAllTextures_49(IntPtr A_0);
[DllImport("vtkRenderingDotNet", EntryPoint = "CSharp_vtkPropertyGetNumberOfTextures_50")]
   private static extern int vtkPropertyGetNumberOfTextures_50(IntPtr A_0);
/// <summary>
/// Used only by the parameterless constructor, which attaches the returned pointer through
/// SetNativePointer.
/// </summary>
[DllImport("vtkRenderingDotNet", EntryPoint="CSharp_vtkPropertyNew_16")]
    private static extern IntPtr vtkPropertyNew_16();

}

}
