/*
 * Managed wrapper that forwards mapping-table operations to a native
 * vtkGenericVertexAttributeMapping object held in m_instance. Every instance method first re-casts
 * m_instance with the class's native SafeDownCast. A zero result throws ApplicationException, so a
 * wrapper over a pointer of the wrong native class fails before any class-specific call runs.
 * Input strings are copied into unmanaged ANSI buffers for the length of one call and then freed,
 * and returned native strings are copied into new managed strings. Entries are added with either
 * AddMapping overload, read back by an unsigned index, and removed by attribute name or all at
 * once.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{

  public class vtkGenericVertexAttributeMapping : vtkObject
  {
    /// <summary>
    /// Reads the class name through the generic vtkObjectBase entry, but only after the class-level
    /// cast has confirmed m_instance holds this native class.
    /// </summary>
    public unsafe  new string GetClassName()
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      tempthis_native = Module1.vtkGenericVertexAttributeMapping_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      // A zero pointer here means the object behind m_instance is not this native class; the throw
      // keeps the native call below from ever receiving it.
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }            IntPtr temp;
      sbyte* temp_native;
      temp_native = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)tempthis_native);
      temp = new IntPtr(temp_native);
      
      // PtrToStringAnsi copies the characters, so the managed string no longer depends on the
      // native buffer; a zero pointer would give null.
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(temp); 
    }
    
    /// <summary>
    /// Asks the native object for a fresh object of the same class and wraps the returned pointer
    /// with bConst false, the flag the pointer-taking constructor hands to the base.
    /// </summary>
    public unsafe new vtkGenericVertexAttributeMapping NewInstance()
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      tempthis_native = Module1.vtkGenericVertexAttributeMapping_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      IntPtr retVal;
      void* retVal_native;
      retVal_native = Module1.vtkGenericVertexAttributeMapping_NewInstance((global::vtkGenericVertexAttributeMapping*)tempthis_native);
      retVal = new IntPtr(retVal_native);
      
      return new vtkGenericVertexAttributeMapping(retVal, false);
    }
    
    /// <summary>
    /// Casts in two steps: the incoming pointer is first checked as a vtkObject, then cast to this
    /// class, and that second result is wrapped as returned. A null o throws NullReferenceException
    /// at GetNativePointer before any native call.
    /// </summary>
    public unsafe new static vtkGenericVertexAttributeMapping SafeDownCast(vtkObject o)
    {
      IntPtr temp = o.GetNativePointer();
      void* temp_native;
      temp_native = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)temp.ToPointer());
      if (temp_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      IntPtr retVal;
      void* retVal_native;
      retVal_native = Module1.vtkGenericVertexAttributeMapping_SafeDownCast((global::vtkObjectBase*)temp_native);
      retVal = new IntPtr(retVal_native);
      
      return new vtkGenericVertexAttributeMapping(retVal, false);
    }
    
    /// <summary>
    /// Adds a mapping keyed by an integer unit in place of the attribute name that the other
    /// overload takes; arrayName, fieldAssociation and component pass through unchanged.
    /// </summary>
    public unsafe  void AddMapping(  int unit,   string arrayName,   int fieldAssociation,   int component)
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      tempthis_native = Module1.vtkGenericVertexAttributeMapping_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      IntPtr temp6 = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(arrayName);
      sbyte* arrayName_native = (sbyte*) temp6.ToPointer();
      Module1.vtkGenericVertexAttributeMapping_AddMapping((global::vtkGenericVertexAttributeMapping*)tempthis_native, unit, arrayName_native, fieldAssociation, component);
      // The copy is released right after the call returns, so the pointer the native side received
      // is valid only while that call runs.
      IntPtr temp7 = new IntPtr(arrayName_native);
      System.Runtime.InteropServices.Marshal.FreeHGlobal(temp7);
    }
    
    /// <summary>
    /// Same as the integer overload, but keyed by attributeName; one unmanaged ANSI copy is made
    /// per string argument.
    /// </summary>
    public unsafe  void AddMapping(  string attributeName,   string arrayName,   int fieldAssociation,   int component)
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      tempthis_native = Module1.vtkGenericVertexAttributeMapping_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      IntPtr temp8 = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(attributeName);
      sbyte* attributeName_native = (sbyte*) temp8.ToPointer();
      IntPtr temp9 = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(arrayName);
      sbyte* arrayName_native = (sbyte*) temp9.ToPointer();
      Module1.vtkGenericVertexAttributeMapping_AddMapping((global::vtkGenericVertexAttributeMapping*)tempthis_native, attributeName_native, arrayName_native, fieldAssociation, component);
      // Both buffers are freed after the native call, in reverse order of allocation; FreeHGlobal
      // on the zero pointer produced by a null string does nothing.
      IntPtr temp10 = new IntPtr(arrayName_native);
      System.Runtime.InteropServices.Marshal.FreeHGlobal(temp10);
      IntPtr temp11 = new IntPtr(attributeName_native);
      System.Runtime.InteropServices.Marshal.FreeHGlobal(temp11);
    }
    
    /// <summary>
    /// Removes the mapping named attributeName and passes back the native bool, which the attribute
    /// marshals as one byte. The name is copied to unmanaged memory for the call only.
    /// </summary>
    [return: MarshalAs(UnmanagedType.U1)]
    public unsafe  bool RemoveMapping(  string attributeName)
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      tempthis_native = Module1.vtkGenericVertexAttributeMapping_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      IntPtr temp12 = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(attributeName);
      sbyte* attributeName_native = (sbyte*) temp12.ToPointer();
      // The result is stored before the name buffer is freed, so cleanup happens before the value
      // is returned.
      bool retVal = Module1.vtkGenericVertexAttributeMapping_RemoveMapping((global::vtkGenericVertexAttributeMapping*)tempthis_native, attributeName_native);
      IntPtr temp13 = new IntPtr(attributeName_native);
      System.Runtime.InteropServices.Marshal.FreeHGlobal(temp13);
      return retVal;
    }
    
    /// <summary>
    /// Clears every mapping in one native call; the instance pointer is the only thing marshaled.
    /// </summary>
    public unsafe  void RemoveAllMappings()
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      tempthis_native = Module1.vtkGenericVertexAttributeMapping_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      Module1.vtkGenericVertexAttributeMapping_RemoveAllMappings((global::vtkGenericVertexAttributeMapping*)tempthis_native);
    }
    
    /// <summary>
    /// Returns the count as uint; the index getters below take the same unsigned type, so a
    /// negative index cannot be passed from managed code.
    /// </summary>
    public unsafe  uint GetNumberOfMappings()
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      tempthis_native = Module1.vtkGenericVertexAttributeMapping_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      uint retVal = Module1.vtkGenericVertexAttributeMapping_GetNumberOfMappings((global::vtkGenericVertexAttributeMapping*)tempthis_native);
      return retVal;
    }
    
    /// <summary>
    /// Reads the attribute name stored at index; the wrapper does no range check, so index reaches
    /// the native call as given.
    /// </summary>
    public unsafe  string GetAttributeName(  uint index)
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      tempthis_native = Module1.vtkGenericVertexAttributeMapping_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      IntPtr temp;
      sbyte* temp_native;
      temp_native = Module1.vtkGenericVertexAttributeMapping_GetAttributeName((global::vtkGenericVertexAttributeMapping*)tempthis_native, index);
      temp = new IntPtr(temp_native);
      // A zero pointer from the native call becomes null here; otherwise the text is copied into a
      // new managed string.
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(temp); 
    }
    
    /// <summary>
    /// Same shape as GetAttributeName, returning the array name at index as a copied managed string
    /// or null for a zero pointer.
    /// </summary>
    public unsafe  string GetArrayName(  uint index)
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      tempthis_native = Module1.vtkGenericVertexAttributeMapping_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      IntPtr temp;
      sbyte* temp_native;
      temp_native = Module1.vtkGenericVertexAttributeMapping_GetArrayName((global::vtkGenericVertexAttributeMapping*)tempthis_native, index);
      temp = new IntPtr(temp_native);
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(temp); 
    }
    
    /// <summary>
    /// This getter and the two after it return plain ints straight from the native call, with index
    /// passed through unchecked.
    /// </summary>
    public unsafe  int GetFieldAssociation(  uint index)
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      tempthis_native = Module1.vtkGenericVertexAttributeMapping_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      int retVal = Module1.vtkGenericVertexAttributeMapping_GetFieldAssociation((global::vtkGenericVertexAttributeMapping*)tempthis_native, index);
      return retVal;
    }
    
    public unsafe  int GetComponent(  uint index)
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      tempthis_native = Module1.vtkGenericVertexAttributeMapping_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      int retVal = Module1.vtkGenericVertexAttributeMapping_GetComponent((global::vtkGenericVertexAttributeMapping*)tempthis_native, index);
      return retVal;
    }
    
    public unsafe  int GetTextureUnit(  uint index)
    {
      IntPtr tempthis = m_instance;
      void* tempthis_native;
      tempthis_native = Module1.vtkGenericVertexAttributeMapping_SafeDownCast((global::vtkObjectBase*)tempthis.ToPointer());
      if (tempthis_native == (void*) 0) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }      int retVal = Module1.vtkGenericVertexAttributeMapping_GetTextureUnit((global::vtkGenericVertexAttributeMapping*)tempthis_native, index);
      return retVal;
    }
    
    /// <summary>
    /// Creates the native object and attaches it with SetNativePointer. tempOwnsInstance turns true
    /// only once both steps succeed; if either throws, the finally block runs base.Dispose(true)
    /// before the exception leaves the constructor.
    /// </summary>
    public unsafe  vtkGenericVertexAttributeMapping() : base(false)
    {
      bool tempOwnsInstance = false;
      try {
        IntPtr temp0 = new IntPtr(Module1.vtkGenericVertexAttributeMapping_New());
        SetNativePointer(temp0);
        tempOwnsInstance = true;
      } finally {
        if (!tempOwnsInstance) {
          base.Dispose(true);
        }
      }
    }
    /// <summary>
    /// Forwards donothing to the base constructor without creating a native object.
    /// </summary>
    public  vtkGenericVertexAttributeMapping(  [MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing) {}
    /// <summary>
    /// Wraps an existing native pointer; both native and bConst go to the base constructor
    /// unchanged.
    /// </summary>
    public  vtkGenericVertexAttributeMapping(IntPtr native,  [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst) {}
    private void DisposeManaged()
    {}
    /// <summary>
    /// Explicit disposal runs base.Dispose(true) from a finally block, so it still runs if code
    /// placed in the empty try throws; the finalizer path calls base.Dispose(false) directly.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      if (disposing)
      {
        try {
        } finally {
          base.Dispose(true);
        }
      } else {
        base.Dispose(false);
      }
    }
  }
}
