/*
 * Exposes a native quadrature scheme definition object to managed code. Each instance method
 * converts m_instance through vtkQuadratureSchemeDefinition_GetClassName_87, throws an
 * ApplicationException on a zero result, and passes the converted pointer, plus any converted
 * argument pointers, to one native function whose result it returns unchanged. Nothing is cached
 * on the managed side, so the getters read native state at each call. Dispose gives a partial hook
 * a chance to clean up before the base class releases the object.
 */
namespace vtk
{
  using System;
  using System.Runtime.InteropServices;
  using vtk.ExtensionMethods;

    public partial class vtkQuadratureSchemeDefinition : vtkObject
  {

    public new string GetClassName ()
    {
      var me = vtkQuadratureSchemeDefinition_GetClassName_87(m_instance);
      if (me == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      var rtn = vtkObjectBase_GetClassName_20(me);
      var obj = Marshal.PtrToStringAnsi(rtn);
      return obj;
    }

    public new vtkQuadratureSchemeDefinition NewInstance()
    {
      var me = vtkQuadratureSchemeDefinition_GetClassName_87(m_instance);
      if (me == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      var rtn = vtkQuadratureSchemeDefinition_NewInstance_88(me);
      var obj = new vtkQuadratureSchemeDefinition(rtn, false);
      return obj;
    }

    
    
    public new static vtkQuadratureSchemeDefinition SafeDownCast(vtkObject o)
    {
      // GetNativePointer is called on o directly, so a null o raises NullReferenceException before
      // any native call. A zero result from the native cast throws, so this method never returns
      // null.
      var temp = vtkObject_SafeDownCast(o.GetNativePointer());
      if (temp == IntPtr.Zero) {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }
      // The cast pointer then goes through the same _87 conversion the instance methods use before
      // it is wrapped with bConst false.
      var temp2 = vtkQuadratureSchemeDefinition_GetClassName_87(temp);
      var ret = new vtkQuadratureSchemeDefinition(temp2, false);
          
      return ret;
    }


    public new static vtkInformationQuadratureSchemeDefinitionVectorKey DICTIONARY()
    {
      // The key is fetched from native code on each call and wrapped anew, so two calls give two
      // distinct managed wrappers.
      var temp =  vtkQuadratureSchemeDefinition_DICTIONARY_122();
      var res = new vtkInformationQuadratureSchemeDefinitionVectorKey(temp, false);
      return res;
    }
    public  int DeepCopy (vtkQuadratureSchemeDefinition other)
    {
        {
          // The source is converted and checked before this object, so a bad source throws before
          // anything native is touched; a null other fails at GetNativePointer.
          var tempother = vtkQuadratureSchemeDefinition_GetClassName_87(other.GetNativePointer());
          if (tempother == IntPtr.Zero) {
            throw new ApplicationException("Could not downcast pointer to native class.");
          }
          var temp = vtkQuadratureSchemeDefinition_GetClassName_87(m_instance);
          if (temp == IntPtr.Zero) {
            throw new ApplicationException("Could not downcast pointer to native class.");
          }
          // The native int status is passed back as is; the wrapper does not interpret it.
          var rtn = vtkQuadratureSchemeDefinition_DeepCopy_123(temp, tempother);
          return rtn;
        }
    }

    public  int SaveState (vtkXMLDataElement e)
    {
      // e is a full wrapper. We need its native pointer.
      {
          // Same order as DeepCopy: the XML element is converted with
          // vtkXMLDataElement_GetClassName_7313 and checked first, then this object.
          var tempe = vtkXMLDataElement_GetClassName_7313(e.GetNativePointer());
          if (tempe == IntPtr.Zero) {
            throw new ApplicationException("Could not downcast pointer to native class.");
          }
          var temp = vtkQuadratureSchemeDefinition_GetClassName_87(m_instance);
          if (temp == IntPtr.Zero) {
            throw new ApplicationException("Could not downcast pointer to native class.");
          }
          var rtn = vtkQuadratureSchemeDefinition_SaveState_124(temp, tempe);
          return rtn;
        }
     }
    public  int RestoreState (vtkXMLDataElement e)
    {
      // e is a full wrapper. We need its native pointer.
      {
          var tempe = vtkXMLDataElement_GetClassName_7313(e.GetNativePointer());
          if (tempe == IntPtr.Zero) {
            throw new ApplicationException("Could not downcast pointer to native class.");
          }
          var temp = vtkQuadratureSchemeDefinition_GetClassName_87(m_instance);
          if (temp == IntPtr.Zero) {
            throw new ApplicationException("Could not downcast pointer to native class.");
          }
          // No managed field of this wrapper changes here, so later getters see restored values
          // only through their own native calls.
          var rtn = vtkQuadratureSchemeDefinition_RestoreState_125(temp, tempe);
          return rtn;
        }
     }
    public  void Clear ()
    {
        {
          var temp = vtkQuadratureSchemeDefinition_GetClassName_87(m_instance);
          if (temp == IntPtr.Zero) {
            throw new ApplicationException("Could not downcast pointer to native class.");
          }
        vtkQuadratureSchemeDefinition_Clear_128(temp);
        }
    }
    public  int GetCellType ()
    {
        {
          var temp = vtkQuadratureSchemeDefinition_GetClassName_87(m_instance);
          if (temp == IntPtr.Zero) {
            throw new ApplicationException("Could not downcast pointer to native class.");
          }
          // The cell type comes back as a plain int straight from native code, with no mapping to
          // an enum.
          var rtn = vtkQuadratureSchemeDefinition_GetCellType_130(temp);
          return rtn;
        }
    }

    public  int GetQuadratureKey ()
    {
        {
          var temp = vtkQuadratureSchemeDefinition_GetClassName_87(m_instance);
          if (temp == IntPtr.Zero) {
            throw new ApplicationException("Could not downcast pointer to native class.");
          }
          var rtn = vtkQuadratureSchemeDefinition_GetQuadratureKey_131(temp);
          return rtn;
        }
    }

    public  int GetNumberOfNodes ()
    {
        {
          var temp = vtkQuadratureSchemeDefinition_GetClassName_87(m_instance);
          if (temp == IntPtr.Zero) {
            throw new ApplicationException("Could not downcast pointer to native class.");
          }
          // Node count and quadrature point count are separate native values, each read fresh per
          // call.
          var rtn = vtkQuadratureSchemeDefinition_GetNumberOfNodes_132(temp);
          return rtn;
        }
    }

    public  int GetNumberOfQuadraturePoints ()
    {
        {
          var temp = vtkQuadratureSchemeDefinition_GetClassName_87(m_instance);
          if (temp == IntPtr.Zero) {
            throw new ApplicationException("Could not downcast pointer to native class.");
          }
          var rtn = vtkQuadratureSchemeDefinition_GetNumberOfQuadraturePoints_133(temp);
          return rtn;
        }
    }



    public vtkQuadratureSchemeDefinition () : base (false)
    {
      try {
        // The base was built with false, so the native object is created here and attached by
        // SetNativePointer; if either step throws, Dispose(true) runs before the exception is
        // rethrown.
        var ptr = vtkQuadratureSchemeDefinition_vtkQuadratureSchemeDefinition_134();
        SetNativePointer(ptr);
      }  catch (Exception) {
        Dispose(true);
        throw;
      }
    }

    public vtkQuadratureSchemeDefinition(bool donothing) : base(donothing) {  }
    public vtkQuadratureSchemeDefinition(IntPtr native, bool bConst) : base(native, bConst) {  }

    protected override void Dispose(bool disposing)
    {
      if (disposing) {
        try {
          // By C# rules, if dispose0 has no implementing body this call does nothing; the finally
          // makes base.Dispose(true) run even if dispose0 throws.
          dispose0();
          
        } finally {
          base.Dispose(true);
        }
      } else {
        // The finalizer path skips dispose0 and only passes false on to the base.
        base.Dispose(false);
      }
    }

    partial void dispose0();
  
  }
}
