/*
 * Wraps a native glyph filter object so managed code can call it. Each member reads the inherited
 * native pointer `m_instance` and casts it to the native filter type through a `Module1` helper.
 * It throws `ApplicationException` if that cast yields null, and otherwise forwards the call
 * unchanged. Native strings come back as ANSI copies. Managed strings go out as temporary
 * unmanaged ANSI buffers that are freed after the call. Native objects that are returned are
 * wrapped in new managed wrappers built with `false` as the second argument.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  /// <summary>
  /// Adds no fields of its own. Every setting lives in the native object, which the inherited
  /// `m_instance` reaches, so two wrappers around the same pointer see the same state.
  /// </summary>
  public class vtkGenericGlyph3DFilter : vtkPolyDataAlgorithm
  {
    /// <summary>
    /// Returns the native class name as reported by the native object, copied into a new managed
    /// string.
    /// </summary>
    public unsafe string GetClassName()
    {
      global::vtkGenericGlyph3DFilter* native_this;
      IntPtr __vtk__temp = this.m_instance; // copy struct out of `this'...
      // The cast goes through the `Module1` helper rather than a plain pointer cast. A null result
      // means the stored pointer could not be viewed as this native class, and every method below
      // treats that as fatal.
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // The returned `sbyte*` is only read here, never freed, so this method takes no ownership of
      // the native text.
      sbyte* __local_ret = native_this->GetClassName();
      nint __local_ret0 = new System.IntPtr(__local_ret);

      // `PtrToStringAnsi` copies bytes up to the first zero byte and returns null if the pointer
      // is zero, so a null native name becomes a null managed string.
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__local_ret0);
    }

    /// <summary>
    /// Asks the native object for a new instance and wraps the returned pointer, so the caller gets
    /// a second wrapper around a different native object.
    /// </summary>
    public unsafe vtkGenericGlyph3DFilter NewInstance()
    {
      global::vtkGenericGlyph3DFilter* native_this;
      IntPtr __vtk__temp__local_0 = this.m_instance; // copy struct out of `this'...
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp__local_0.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // The returned pointer is wrapped without a null check, unlike the pointer of `this` above.
      global::vtkGenericGlyph3DFilter* __local_ret1 = native_this->NewInstance();
      nint __local_ret01 = new System.IntPtr(__local_ret1);

      return new vtkGenericGlyph3DFilter(__local_ret01, false);
    }

    /// <summary>
    /// Casts in two steps. It first requires `o` to be a native object of the base type and throws
    /// if not. It then tries the specific filter type. A null `o` throws `NullReferenceException`
    /// at `GetNativePointer` before either step.
    /// </summary>
    public unsafe static vtkGenericGlyph3DFilter SafeDownCast(vtkObject o )
    {
      IntPtr __o = o.GetNativePointer();

      global::vtkObject *__tempvtkObjectPtr;
      __tempvtkObjectPtr = global::Module1.vtkObjectCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__o.ToPointer()));

      if (!(((__tempvtkObjectPtr!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }

      // The second cast starts from the already validated base pointer, not from the raw `IntPtr`,
      // so both steps see the same object.
      global::vtkGenericGlyph3DFilter* __ret = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__tempvtkObjectPtr));
      nint __retCast = new System.IntPtr(__ret);

      // Unlike the instance methods, a failed specific cast does not throw: it returns null, so
      // callers must check the result. For example, passing a wrapper around some other native
      // type reaches here and yields null.
      if (__ret == null) {
        return null;
      }
      return new vtkGenericGlyph3DFilter(__retCast, false);
    }

    /// <summary>
    /// `pd` is resolved and checked before `this`, so a bad `pd` throws before the filter is
    /// touched. A null `pd` throws `NullReferenceException`. `id` goes to native code unchecked.
    /// </summary>
    public unsafe void SetSource(int id, vtkPolyData pd )
    {
      global::vtkGenericGlyph3DFilter *native_this;
      global::vtkPolyData *__tempvtkPolyDataPtr;
      IntPtr __1pd_ptr = pd.GetNativePointer();

      __tempvtkPolyDataPtr = global::Module1.vtkPolyDataCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__1pd_ptr.ToPointer()));

      if (!(((__tempvtkPolyDataPtr!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr __vtk__temp__local_1 = this.m_instance; // copy struct out of `this'...
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp__local_1.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // Both pointers have passed their null checks by this point, so the native call never
      // receives a null filter or source.
      native_this->SetSource(id, __tempvtkPolyDataPtr);
    }

    /// <summary>
    /// Same checks and order as the indexed overload, but forwards only the source pointer. Which
    /// slot it fills is decided by the native overload.
    /// </summary>
    public unsafe void SetSource(vtkPolyData pd )
    {
      global::vtkGenericGlyph3DFilter *native_this;
      global::vtkPolyData *__tempvtkPolyDataPtr0;
      IntPtr __1pd_ptr0 = pd.GetNativePointer();

      __tempvtkPolyDataPtr0 = global::Module1.vtkPolyDataCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__1pd_ptr0.ToPointer()));

      if (!(((__tempvtkPolyDataPtr0!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      IntPtr __vtk__temp__local_3 = this.m_instance; // copy struct out of `this'...
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp__local_3.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      native_this->SetSource(__tempvtkPolyDataPtr0);
    }

    /// <summary>
    /// Returns the source stored under `id`. There is no range check on the managed side, so an
    /// out-of-range index reaches native code as is.
    /// </summary>
    public unsafe vtkPolyData GetSource(int id )
    {
      global::vtkGenericGlyph3DFilter* native_this;
      IntPtr __vtk__temp__local_5 = this.m_instance; // copy struct out of `this'...
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp__local_5.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // The native result is wrapped as returned, and a new managed wrapper is built on every
      // call, so two calls give two distinct wrappers for one native object.
      global::vtkPolyData* __local_ret2 = native_this->GetSource(id);
      nint __local_ret02 = new System.IntPtr(__local_ret2);

      return new vtkPolyData(__local_ret02, false);
    }

    /// <summary>
    /// The scale-mode setters below take no arguments and each picks one native mode. The last call
    /// wins, and `GetScaleModeAsString` reports the current choice.
    /// </summary>
    public unsafe void SetScaleModeToScaleByScalar()
    {
      global::vtkGenericGlyph3DFilter *native_this;
      IntPtr __vtk__temp__local_6 = this.m_instance; // copy struct out of `this'...
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp__local_6.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      native_this->SetScaleModeToScaleByScalar();
    }

    public unsafe void SetScaleModeToScaleByVector()
    {
      global::vtkGenericGlyph3DFilter *native_this;
      IntPtr __vtk__temp__local_7 = this.m_instance; // copy struct out of `this'...
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp__local_7.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      native_this->SetScaleModeToScaleByVector();
    }

    public unsafe void SetScaleModeToScaleByVectorComponents()
    {
      global::vtkGenericGlyph3DFilter *native_this;
      IntPtr __vtk__temp__local_8 = this.m_instance; // copy struct out of `this'...
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp__local_8.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      native_this->SetScaleModeToScaleByVectorComponents();
    }

    /// <summary>
    /// Turns off scaling from data, as opposed to choosing scalar, vector or component scaling.
    /// </summary>
    public unsafe void SetScaleModeToDataScalingOff()
    {
      global::vtkGenericGlyph3DFilter *native_this;
      IntPtr __vtk__temp__local_9 = this.m_instance; // copy struct out of `this'...
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp__local_9.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      native_this->SetScaleModeToDataScalingOff();
    }

    /// <summary>
    /// Returns a text form of whichever scale mode the native object currently holds, copied with
    /// the same ANSI conversion as `GetClassName`.
    /// </summary>
    public unsafe string GetScaleModeAsString()
    {
      global::vtkGenericGlyph3DFilter* native_this;
      IntPtr __vtk__temp__local_10 = this.m_instance; // copy struct out of `this'...
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp__local_10.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* __local_ret3 = native_this->GetScaleModeAsString();
      nint __local_ret03 = new System.IntPtr(__local_ret3);

      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__local_ret03);
    }

    /// <summary>
    /// The color-mode setters follow the same pattern: a no-argument call replaces the previous
    /// mode, and `GetColorModeAsString` reads it back.
    /// </summary>
    public unsafe void SetColorModeToColorByScale()
    {
      global::vtkGenericGlyph3DFilter *native_this;
      IntPtr __vtk__temp__local_11 = this.m_instance; // copy struct out of `this'...
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp__local_11.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      native_this->SetColorModeToColorByScale();
    }

    public unsafe void SetColorModeToColorByScalar()
    {
      global::vtkGenericGlyph3DFilter *native_this;
      IntPtr __vtk__temp__local_12 = this.m_instance; // copy struct out of `this'...
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp__local_12.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      native_this->SetColorModeToColorByScalar();
    }

    public unsafe void SetColorModeToColorByVector()
    {
      global::vtkGenericGlyph3DFilter *native_this;
      IntPtr __vtk__temp__local_13 = this.m_instance; // copy struct out of `this'...
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp__local_13.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      native_this->SetColorModeToColorByVector();
    }

    /// <summary>
    /// The text is copied right away, so the managed result does not depend on the native buffer
    /// staying valid.
    /// </summary>
    public unsafe string GetColorModeAsString()
    {
      global::vtkGenericGlyph3DFilter* native_this;
      IntPtr __vtk__temp__local_14 = this.m_instance; // copy struct out of `this'...
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp__local_14.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* __local_ret4 = native_this->GetColorModeAsString();
      nint __local_ret04 = new System.IntPtr(__local_ret4);

      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__local_ret04);
    }

    /// <summary>
    /// The vector-mode setters each select one native mode. `SetVectorModeToVectorRotationOff` is
    /// the choice that turns rotation off rather than picking a data source.
    /// </summary>
    public unsafe void SetVectorModeToUseVector()
    {
      global::vtkGenericGlyph3DFilter *native_this;
      IntPtr __vtk__temp__local_15 = this.m_instance; // copy struct out of `this'...
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp__local_15.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      native_this->SetVectorModeToUseVector();
    }

    public unsafe void SetVectorModeToUseNormal()
    {
      global::vtkGenericGlyph3DFilter *native_this;
      IntPtr __vtk__temp__local_16 = this.m_instance; // copy struct out of `this'...
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp__local_16.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      native_this->SetVectorModeToUseNormal();
    }

    public unsafe void SetVectorModeToVectorRotationOff()
    {
      global::vtkGenericGlyph3DFilter *native_this;
      IntPtr __vtk__temp__local_17 = this.m_instance; // copy struct out of `this'...
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp__local_17.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      native_this->SetVectorModeToVectorRotationOff();
    }

    /// <summary>
    /// Reads back the vector mode as text. As with the other getters, a null native pointer gives a
    /// null string.
    /// </summary>
    public unsafe string GetVectorModeAsString()
    {
      global::vtkGenericGlyph3DFilter* native_this;
      IntPtr __vtk__temp__local_18 = this.m_instance; // copy struct out of `this'...
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp__local_18.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* __local_ret5 = native_this->GetVectorModeAsString();
      nint __local_ret05 = new System.IntPtr(__local_ret5);

      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__local_ret05);
    }

    /// <summary>
    /// The index-mode setters follow the same replace-on-call pattern, with `GetIndexModeAsString`
    /// as the reader.
    /// </summary>
    public unsafe void SetIndexModeToScalar()
    {
      global::vtkGenericGlyph3DFilter *native_this;
      IntPtr __vtk__temp__local_19 = this.m_instance; // copy struct out of `this'...
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp__local_19.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      native_this->SetIndexModeToScalar();
    }

    public unsafe void SetIndexModeToVector()
    {
      global::vtkGenericGlyph3DFilter *native_this;
      IntPtr __vtk__temp__local_20 = this.m_instance; // copy struct out of `this'...
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp__local_20.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      native_this->SetIndexModeToVector();
    }

    public unsafe void SetIndexModeToOff()
    {
      global::vtkGenericGlyph3DFilter *native_this;
      IntPtr __vtk__temp__local_21 = this.m_instance; // copy struct out of `this'...
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp__local_21.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      native_this->SetIndexModeToOff();
    }

    /// <summary>
    /// Returns the current index mode as a managed string copy.
    /// </summary>
    public unsafe string GetIndexModeAsString()
    {
      global::vtkGenericGlyph3DFilter* native_this;
      IntPtr __vtk__temp__local_22 = this.m_instance; // copy struct out of `this'...
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp__local_22.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* __local_ret6 = native_this->GetIndexModeAsString();
      nint __local_ret06 = new System.IntPtr(__local_ret6);

      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__local_ret06);
    }

    /// <summary>
    /// Names the field to use for input scalars. The managed name is copied into unmanaged ANSI
    /// memory for the duration of the native call. A null `fieldName` yields a zero pointer, which
    /// native code receives as a null `char*`.
    /// </summary>
    public unsafe void SelectInputScalars(string fieldName )
    {
      global::vtkGenericGlyph3DFilter *native_this;
      // The buffer is allocated before the filter pointer is resolved, so it exists before the
      // downcast check can throw.
      IntPtr __2fieldName_CSs = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(fieldName);
      void* __2fieldName_void_ptr = __2fieldName_CSs.ToPointer();
      sbyte* __2fieldName = ((sbyte*)__2fieldName_void_ptr);

      IntPtr __vtk__temp__local_24 = this.m_instance; // copy struct out of `this'...
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp__local_24.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      native_this->SelectInputScalars(__2fieldName);
      {
        // The buffer is released right after the call, so native code can use the text only during
        // `SelectInputScalars` and must copy it to keep it. `FreeHGlobal` on a zero pointer does
        // nothing.
        IntPtr __local_IntPtr = new System.IntPtr(__2fieldName_void_ptr);
        System.Runtime.InteropServices.Marshal.FreeHGlobal(__local_IntPtr);
      }
    }

    /// <summary>
    /// Same marshal, call and free sequence as `SelectInputScalars`, applied to the vector field
    /// name.
    /// </summary>
    public unsafe void SelectInputVectors(string fieldName )
    {
      global::vtkGenericGlyph3DFilter *native_this;
      IntPtr __1fieldName_CSs = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(fieldName);
      void* __1fieldName_void_ptr = __1fieldName_CSs.ToPointer();
      sbyte* __1fieldName = ((sbyte*)__1fieldName_void_ptr);

      IntPtr __vtk__temp__local_25 = this.m_instance; // copy struct out of `this'...
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp__local_25.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      native_this->SelectInputVectors(__1fieldName);
      {
        // Frees the same allocation that `StringToHGlobalAnsi` returned, rebuilt from the saved
        // `void*`.
        IntPtr __local_IntPtr = new System.IntPtr(__1fieldName_void_ptr);
        System.Runtime.InteropServices.Marshal.FreeHGlobal(__local_IntPtr);
      }
    }

    /// <summary>
    /// Same pattern again for the normal field name. Only the local names differ.
    /// </summary>
    public unsafe void SelectInputNormals(string fieldName )
    {
      global::vtkGenericGlyph3DFilter *native_this;
      IntPtr __0fieldName_CSs = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(fieldName);
      void* __0fieldName_void_ptr = __0fieldName_CSs.ToPointer();
      sbyte* __2fieldName0 = ((sbyte*)__0fieldName_void_ptr);

      IntPtr __vtk__temp__local_26 = this.m_instance; // copy struct out of `this'...
      native_this = global::Module1.vtkGenericGlyph3DFilterCSharp__GetNativePointerCSharp(((global::vtkObjectBase*)__vtk__temp__local_26.ToPointer()));

      if (!(((native_this!=null)))) {
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      native_this->SelectInputNormals(__2fieldName0);
      {
        // Releases the temporary name buffer once the native call has returned.
        IntPtr __local_IntPtr = new System.IntPtr(__0fieldName_void_ptr);
        System.Runtime.InteropServices.Marshal.FreeHGlobal(__local_IntPtr);
      }
    }

    /// <summary>
    /// Calls the base constructor with `false`, then asks native code for a new filter object and
    /// attaches it to this wrapper.
    /// </summary>
    public unsafe vtkGenericGlyph3DFilter() : base(false)
    {
      // The flag becomes 1 only after both creating and attaching the native object succeed. If
      // either step throws, the `finally` block sees 0 and disposes the half-built wrapper before
      // the exception leaves the constructor.
      int __vtk__temp_wasThrown0 = 0;
      try {
        nint __ret1 = new System.IntPtr(global::Module1.vtkGenericGlyph3DFilterCSharp_NewVTKCSharp());
        base.SetNativePointer(__ret1);
        // Set last on purpose: moving it above `SetNativePointer` would skip the cleanup when
        // attaching fails.
        __vtk__temp_wasThrown0 = 1;
      } finally {
        if (!((__vtk__temp_wasThrown0 == 1))) {
          // Creating the native object failed; release this wrapper.
          base.Dispose(true);
        }
      }
    }

    // Constructor that does not create a native object;
    // the instance has to be set by the caller.
    public vtkGenericGlyph3DFilter([MarshalAs(UnmanagedType.U1)] bool donothing):base(donothing)
    {
    }

    // Constructor for creation of object with an already
    // existing native pointer
    public vtkGenericGlyph3DFilter(nint native, [MarshalAs(UnmanagedType.U1)] bool bConst):base(native, bConst)
    {
    }

    /// <summary>
    /// Releases nothing of its own and passes `disposing` to the base. In the true branch the
    /// `return` inside `try` still runs `finally`, so `base.Dispose(true)` always executes there.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
      if (disposing) {
        try {
          return;
        } finally {
          base.Dispose(true);
        }
      }
      else {
        // The finalizer path forwards `false` so the base can tell it was not called from explicit
        // disposal.
        base.Dispose(false);
        return;
      }
    }
  }
}
