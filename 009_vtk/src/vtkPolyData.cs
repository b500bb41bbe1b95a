/*
 * Wraps a native poly-data object so managed code can set and read its vertex, line, polygon and
 * strip cell arrays. It also lets managed code allocate and reset storage, build and query
 * topology, and edit cells and point links, all through Module1 entry points. Each instance method
 * reads m_instance and re-casts it with vtkPolyData_SafeDownCast, throwing ApplicationException on
 * a null result before any native call. Wrapper arguments are resolved with their own SafeDownCast
 * and checked before the instance. Returned native objects come back as new wrappers built with
 * bConst false, while int results pass through unchanged. The parameterless constructor creates
 * the native object, and Dispose always ends in the base class's Dispose.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
  /// <summary>
  /// Most members are declared new, hiding same-named members of vtkPointSet or its bases. A call
  /// made through a base-typed reference binds to the base member instead of to these.
  /// </summary>
  public  class vtkPolyData : vtkPointSet
  {
      /// <summary>
      /// Fetches the name through the generic vtkObjectBase_GetClassName entry point on the
      /// downcast pointer. The zero-terminated ANSI text is copied into a managed string, and the
      /// native buffer is left as it is.
      /// </summary>
      public new unsafe string GetClassName()
      {
          System.IntPtr instance = m_instance;
          // The cast result is used only as the argument to the class-name call. A null here means
          // m_instance is not a native vtkPolyData, and the method stops with
          // ApplicationException.
          global::vtkPolyData* nativeThis = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (nativeThis == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          sbyte* className = global::Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)nativeThis);
          global::System.IntPtr __ReturnValue_nint = new System.IntPtr((void*)className);
          return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__ReturnValue_nint);
      }
    /// <summary>
    /// The native instance makes a new object of its own class, which is wrapped directly with
    /// bConst false. The parameterless constructor's vtkPolyData_New call and its cleanup guard are
    /// not involved.
    /// </summary>
    public new unsafe vtkPolyData NewInstance ()
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* nativeThis = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (nativeThis == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::vtkPolyData* created = global::Module1.vtkPolyData_NewInstance(nativeThis);
          global::System.IntPtr __ReturnValue_nint = new global::System.IntPtr((void*)created);
          return new vtkPolyData(__ReturnValue_nint, false);
      }
      /// <summary>
      /// A bad argument can fail in two ways. ApplicationException is thrown when even the
      /// vtkObject cast fails. NullReferenceException is thrown when o itself is null, because the
      /// cast to vtkObjectBase passes null through to GetNativePointer.
      /// </summary>
      public static new unsafe vtkPolyData SafeDownCast(vtkObject o)
      {
          global::System.IntPtr __o = ((vtkObjectBase)o).GetNativePointer();
          global::vtkObject* nativeObject = global::Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)__o.ToPointer());
          if (nativeObject == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          // The result of this second cast is checked too, so when the object is a vtkObject but
          // not a vtkPolyData, this returns null instead of a wrapper.
          global::vtkPolyData* __dcasted = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)nativeObject);
          if (__dcasted == null)
          {
              return null;
          }
          global::System.IntPtr __dcasted_nint = new global::System.IntPtr((void*)__dcasted);
          return new vtkPolyData(__dcasted_nint, false);
      }
    /// <summary>
    /// Pointers are resolved in the order pd, idList, locatorNULL, then this instance. The first
    /// failing cast throws, so the native copy starts only when all four casts succeed. Each
    /// argument must therefore be a non-null wrapper of the right native type, locatorNULL
    /// included.
    /// </summary>
    public unsafe void CopyCells (vtkPolyData pd, vtkIdList idList, vtkPointLocator locatorNULL)
    {
          // pd is already typed vtkPolyData, so GetNativePointer is called without the
          // vtkObjectBase cast used for the other arguments. Its pointer is still re-checked with
          // vtkPolyData_SafeDownCast.
          global::System.IntPtr native_pd = pd.GetNativePointer();
          global::vtkPolyData* _pd = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)native_pd.ToPointer());
          if (_pd == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::System.IntPtr native_idList = ((vtkObjectBase)idList).GetNativePointer();
          global::vtkIdList* _idList = global::Module1.vtkIdList_SafeDownCast((global::vtkObjectBase*)native_idList.ToPointer());
          if (_idList == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::System.IntPtr native_locatorNULL = ((vtkObjectBase)locatorNULL).GetNativePointer();
          global::vtkPointLocator* _locatorNULL = global::Module1.vtkPointLocator_SafeDownCast((global::vtkObjectBase*)native_locatorNULL.ToPointer());
          if (_locatorNULL == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkPolyData_CopyCells(instance___, _pd, _idList, _locatorNULL);
    }
    /// <summary>
    /// Only the native pointer of v is passed on; this class does not keep the managed wrapper. The
    /// array is checked before the instance, so a wrong type in v throws first.
    /// </summary>
    public unsafe void SetVerts (vtkCellArray v)
    {
          global::System.IntPtr native_v = ((vtkObjectBase)v).GetNativePointer();
          global::vtkCellArray* _v = global::Module1.vtkCellArray_SafeDownCast((global::vtkObjectBase*)native_v.ToPointer());
          if (_v == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkPolyData_SetVerts(instance___, _v);
    }
    /// <summary>
    /// Each call builds a new vtkCellArray wrapper around the pointer the native getter returns.
    /// Two calls therefore give two distinct managed objects even for the same native array, and
    /// the result is never null.
    /// </summary>
    public unsafe vtkCellArray GetVerts ()
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::vtkCellArray* cells = global::Module1.vtkPolyData_GetVerts(instance___);
          global::System.IntPtr __ReturnValue_nint = new System.IntPtr((void*)cells);
          return new vtkCellArray(__ReturnValue_nint, false);
    }
    /// <summary>
    /// Same order and checks as SetVerts, applied to the line cell array.
    /// </summary>
    public unsafe void SetLines (vtkCellArray l)
    {
          global::System.IntPtr native_l = ((vtkObjectBase)l).GetNativePointer();
          global::vtkCellArray* _l = global::Module1.vtkCellArray_SafeDownCast((global::vtkObjectBase*)native_l.ToPointer());
          if (_l == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkPolyData_SetLines(instance___, _l);
    }
    /// <summary>
    /// Wraps the native line array the same way GetVerts does, with bConst false.
    /// </summary>
    public unsafe vtkCellArray GetLines ()
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::vtkCellArray* cells = global::Module1.vtkPolyData_GetLines(instance___);
          global::System.IntPtr __ReturnValue_nint = new System.IntPtr((void*)cells);
          return new vtkCellArray(__ReturnValue_nint, false);
    }
    /// <summary>
    /// Follows the SetVerts pattern for the polygon cell array. The array is checked first, then
    /// the instance, and then the native setter runs.
    /// </summary>
    public unsafe void SetPolys (vtkCellArray p)
    {
          global::System.IntPtr native_p = ((vtkObjectBase)p).GetNativePointer();
          global::vtkCellArray* _p = global::Module1.vtkCellArray_SafeDownCast((global::vtkObjectBase*)native_p.ToPointer());
          if (_p == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkPolyData_SetPolys(instance___, _p);
    }
    /// <summary>
    /// A fresh wrapper is made on every call, so the result should not be compared by reference
    /// with an earlier one.
    /// </summary>
    public unsafe vtkCellArray GetPolys ()
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::vtkCellArray* cells = global::Module1.vtkPolyData_GetPolys(instance___);
          global::System.IntPtr __ReturnValue_nint = new System.IntPtr((void*)cells);
          return new vtkCellArray(__ReturnValue_nint, false);
    }
    /// <summary>
    /// Follows the SetVerts pattern for the strip cell array; only its native pointer crosses into
    /// native code.
    /// </summary>
    public unsafe void SetStrips (vtkCellArray s)
    {
          global::System.IntPtr native_s = ((vtkObjectBase)s).GetNativePointer();
          global::vtkCellArray* _s = global::Module1.vtkCellArray_SafeDownCast((global::vtkObjectBase*)native_s.ToPointer());
          if (_s == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkPolyData_SetStrips(instance___, _s);
    }
    /// <summary>
    /// Last of the four cell-array getters, wrapped the same way as GetVerts.
    /// </summary>
    public unsafe vtkCellArray GetStrips ()
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::vtkCellArray* cells = global::Module1.vtkPolyData_GetStrips(instance___);
          global::System.IntPtr __ReturnValue_nint = new System.IntPtr((void*)cells);
          return new vtkCellArray(__ReturnValue_nint, false);
    }
    /// <summary>
    /// The count comes straight from the native call as an int. Nothing is cached on the managed
    /// side, so it reflects native state at the moment of the call.
    /// </summary>
    public unsafe int GetNumberOfVerts ()
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          return global::Module1.vtkPolyData_GetNumberOfVerts(instance___);
      }
    /// <summary>
    /// Like GetNumberOfVerts, this is read fresh from native code on each call.
    /// </summary>
    public unsafe int GetNumberOfLines ()
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          return global::Module1.vtkPolyData_GetNumberOfLines(instance___);
      }
    /// <summary>
    /// Returns the native polygon count unchanged, after the usual instance check.
    /// </summary>
    public unsafe int GetNumberOfPolys ()
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          return global::Module1.vtkPolyData_GetNumberOfPolys(instance___);
      }
    /// <summary>
    /// The strip count is read from native code on every call and is not stored here.
    /// </summary>
    public unsafe int GetNumberOfStrips ()
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          return global::Module1.vtkPolyData_GetNumberOfStrips(instance___);
      }
    /// <summary>
    /// This overload also takes another poly-data object. inPolyData is checked before this
    /// instance, and all three values go unchanged to the native Allocate overload of the same
    /// shape.
    /// </summary>
    public unsafe void Allocate (vtkPolyData inPolyData, int numCells, int extSize)
    {
          global::System.IntPtr native_inPolyData = inPolyData.GetNativePointer();
          global::vtkPolyData* _inPolyData = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)native_inPolyData.ToPointer());
          if (_inPolyData == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkPolyData_Allocate(instance___, _inPolyData, numCells, extSize);
    }
    /// <summary>
    /// Hides the base class's Allocate(int, int). numCells and extSize get no range check here, so
    /// zero or negative values reach native code exactly as given.
    /// </summary>
    public new unsafe void Allocate (int numCells, int extSize)
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkPolyData_Allocate(instance___, numCells, extSize);
    }
    /// <summary>
    /// type is passed as a plain int with no validation, and pts supplies the point ids after its
    /// own cast check. The native int result is returned without any change.
    /// </summary>
    public unsafe int InsertNextCell (int type, vtkIdList pts)
    {
          global::System.IntPtr native_pts = ((vtkObjectBase)pts).GetNativePointer();
          global::vtkIdList* _pts = global::Module1.vtkIdList_SafeDownCast((global::vtkObjectBase*)native_pts.ToPointer());
          if (_pts == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          return global::Module1.vtkPolyData_InsertNextCell(instance___, type, _pts);
    }
    /// <summary>
    /// Hides the base Reset and forwards it to native code. No managed fields are cleared, and
    /// wrappers returned earlier by the getters stay as they were.
    /// </summary>
    public new unsafe void Reset ()
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkPolyData_Reset(instance___);
    }
    /// <summary>
    /// Takes no arguments and returns nothing. Any cell structure it produces lives entirely in the
    /// native object.
    /// </summary>
    public new unsafe void BuildCells ()
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkPolyData_BuildCells(instance___);
    }
    /// <summary>
    /// initialSize is forwarded unchanged; no sizing decision is made on the managed side.
    /// </summary>
    public new unsafe void BuildLinks (int initialSize)
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkPolyData_BuildLinks(instance___, initialSize);
    }
    /// <summary>
    /// Only the native call runs. No managed state is changed.
    /// </summary>
    public new unsafe void DeleteCells ()
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkPolyData_DeleteCells(instance___);
    }
    /// <summary>
    /// Forwards straight to native code after the instance check, like DeleteCells.
    /// </summary>
    public new unsafe void DeleteLinks ()
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkPolyData_DeleteLinks(instance___);
    }
    /// <summary>
    /// Returns nothing, so cellIds is the only channel for a result. The list is cast and checked
    /// before the instance, and cellId, p1 and p2 reach native code with no bounds check here.
    /// </summary>
    public unsafe void GetCellEdgeNeighbors (int cellId, int p1, int p2, vtkIdList cellIds)
    {
          global::System.IntPtr native_cellIds = ((vtkObjectBase)cellIds).GetNativePointer();
          global::vtkIdList* _cellIds = global::Module1.vtkIdList_SafeDownCast((global::vtkObjectBase*)native_cellIds.ToPointer());
          if (_cellIds == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkPolyData_GetCellEdgeNeighbors(instance___, cellId, p1, p2, _cellIds);
    }
    /// <summary>
    /// The three ids go to native code as given, and the native int answer comes back unchanged
    /// rather than as a bool.
    /// </summary>
    public unsafe int IsTriangle (int v1, int v2, int v3)
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          return global::Module1.vtkPolyData_IsTriangle(instance___, v1, v2, v3);
      }
    /// <summary>
    /// Same shape as IsTriangle with two ids; the int result is not converted.
    /// </summary>
    public unsafe int IsEdge (int p1, int p2)
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          return global::Module1.vtkPolyData_IsEdge(instance___, p1, p2);
      }
    /// <summary>
    /// ptId and cellId are passed in that order, and the native int answer is returned unchanged.
    /// </summary>
    public unsafe int IsPointUsedByCell (int ptId, int cellId)
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          return global::Module1.vtkPolyData_IsPointUsedByCell(instance___, ptId, cellId);
      }
    /// <summary>
    /// All three ids are forwarded unchanged after the instance check. Nothing is returned, so any
    /// effect can only be seen through later queries.
    /// </summary>
    public new unsafe void ReplaceCellPoint (int cellId, int oldPtId, int newPtId)
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkPolyData_ReplaceCellPoint(instance___, cellId, oldPtId, newPtId);
    }
    /// <summary>
    /// cellId is forwarded as given, with no check on the managed side that it names an existing
    /// cell.
    /// </summary>
    public new unsafe void ReverseCell (int cellId)
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkPolyData_ReverseCell(instance___, cellId);
    }
    /// <summary>
    /// Forwards ptId unchanged; the managed side does no bookkeeping of points.
    /// </summary>
    public new unsafe void DeletePoint (int ptId)
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkPolyData_DeletePoint(instance___, ptId);
    }
    /// <summary>
    /// Forwards cellId unchanged; this wrapper tracks no deleted cells of its own.
    /// </summary>
    public new unsafe void DeleteCell (int cellId)
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkPolyData_DeleteCell(instance___, cellId);
    }
    /// <summary>
    /// Takes no arguments, so any cells it acts on are whatever the native object has recorded from
    /// earlier calls.
    /// </summary>
    public new unsafe void RemoveDeletedCells ()
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkPolyData_RemoveDeletedCells(instance___);
    }
    /// <summary>
    /// numLinks goes to native code unchanged, and the native int result is returned as is.
    /// </summary>
    public new unsafe int InsertNextLinkedPoint (int numLinks)
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          return global::Module1.vtkPolyData_InsertNextLinkedPoint(instance___, numLinks);
      }
    /// <summary>
    /// Forwards cellId unchanged. AddCellReference is the matching call with the same single
    /// argument.
    /// </summary>
    public new unsafe void RemoveCellReference (int cellId)
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkPolyData_RemoveCellReference(instance___, cellId);
    }
    /// <summary>
    /// Pairs with RemoveCellReference; both take one cell id and return nothing.
    /// </summary>
    public new unsafe void AddCellReference (int cellId)
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkPolyData_AddCellReference(instance___, cellId);
    }
    /// <summary>
    /// Takes a point id and a cell id in that order. AddReferenceToCell has the same parameter
    /// order.
    /// </summary>
    public new unsafe void RemoveReferenceToCell (int ptId, int cellId)
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkPolyData_RemoveReferenceToCell(instance___, ptId, cellId);
    }
    /// <summary>
    /// Same argument order as RemoveReferenceToCell: ptId first, then cellId.
    /// </summary>
    public new unsafe void AddReferenceToCell (int ptId, int cellId)
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkPolyData_AddReferenceToCell(instance___, ptId, cellId);
    }
    /// <summary>
    /// ptId and size are forwarded without any range check here.
    /// </summary>
    public new unsafe void ResizeCellList (int ptId, int size)
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkPolyData_ResizeCellList(instance___, ptId, size);
    }
    /// <summary>
    /// level is forwarded unchanged as an int.
    /// </summary>
    public new unsafe void RemoveGhostCells (int level)
    {
          System.IntPtr instance = m_instance;
          global::vtkPolyData* instance___ = global::Module1.vtkPolyData_SafeDownCast((global::vtkObjectBase*)instance.ToPointer());
          if (instance___ == null)
          {
              throw new System.ApplicationException("Could not downcast pointer to native class.");
          }
          global::Module1.vtkPolyData_RemoveGhostCells(instance___, level);
    }
    /// <summary>
    /// Calls the base (bool) constructor with false, then makes the native object with
    /// vtkPolyData_New and attaches it with SetNativePointer.
    /// </summary>
    public unsafe vtkPolyData() : base(false)
    {
        // bOwnsHandle becomes true only after SetNativePointer returns. If creation or attachment
        // throws, the finally block sees false and calls base.Dispose(true) before the exception
        // escapes.
        var bOwnsHandle = false;
        try
        {
global::vtkPolyData* __ret =
    global::Module1.vtkPolyData_New();
          global::System.IntPtr native_nint = new System.IntPtr((void*)__ret);
base.SetNativePointer(native_nint);
         bOwnsHandle = true;
        }
        finally
        {
            if (!bOwnsHandle)
                base.Dispose(true);
        }
    }
    /// <summary>
    /// Forwards the flag to the base constructor and creates no native object here.
    /// </summary>
    public vtkPolyData([MarshalAs(UnmanagedType.U1)] bool donothing) : base(donothing)
    {
    }
    /// <summary>
    /// Wraps an existing native pointer. NewInstance, SafeDownCast and the cell-array getters all
    /// use this constructor with bConst false.
    /// </summary>
    public vtkPolyData(System.IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : base(native, bConst)
    {
    }

        void __InitializeProxyObjects()
        {
        }

    /// <summary>
    /// With disposing true, __InitializeProxyObjects runs inside try, so base.Dispose(true) still
    /// runs from finally even if that call throws. With disposing false, base.Dispose(false) is
    /// called directly.
    /// </summary>
    protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
    {
        if (disposing)
        {
            try
            {
            __InitializeProxyObjects();
            }
            finally
            {
                base.Dispose(true);
            }
        }
        else
            base.Dispose(false);
    }
  }
}
