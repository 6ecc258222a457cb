/*
 * Gives list views a client-side selection mode that a long press toggles. After controls are
 * created, it registers a SelectionMode model property and binds the list control's selection mode
 * to it. It also sets an item-hold script that switches the mode between multiple and none and
 * updates the selected items.
 */
using System;
using System.Collections.Generic;
using DevExpress.ExpressApp.Templates;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Model;

namespace DevExpress.ExpressApp.Mobile.SystemModule {
    public class MobileSelectionModeController : ViewController<ListView> {
        public MobileSelectionModeController() : base() { }
        protected override void OnViewControlsCreated() {
            base.OnViewControlsCreated();
            List list = View.Control as List;
            // Views whose control is not a List are left unchanged.
            if(list != null) {
                ViewModelManager viewModelManager = ((MobileWindow)Frame).ViewModelManager;
                ModelProperty selectionMode = viewModelManager.RegisterProperty("SelectionMode");
                // Lookup windows start in multiple selection; other list views start with
                // selection off.
                if(Frame.Context == TemplateContext.LookupWindow) {
                    selectionMode.DefaultValue = "multiple";
                }
                else {
                    selectionMode.DefaultValue = "none";
                }
                String selectionModeBinding = viewModelManager.BindToModel(selectionMode.Name);
                list.SelectionMode = selectionModeBinding;
                // Holding an item flips the mode, and entering multiple mode selects just the held
                // item. In a grouped list the selection is one group entry keyed by the held
                // item's value at the grouping path. For the path Customer.Name, the script reads
                // $data.Customer, then .Name, and stops early if a step is undefined. Leaving
                // multiple mode clears the selection.
                list.OnItemHold = $@"{selectionModeBinding} = ({selectionModeBinding} == 'multiple' ? 'none' : 'multiple'); 
                                    if({selectionModeBinding} =='multiple') {{
                                          if (!$model.IsGrouped){{
                                                $model.SelectedItems = [$data];
                                          }}
                                          else{{
                                                var groupingPropertyPath  =  $model.listViewDataSource.group();
                                                var groupingPropertyValue = $data; 
                                                groupingPropertyPath.split('.').some(function(partOfPath){{ 
                                                     groupingPropertyValue = groupingPropertyValue[partOfPath];
                                                     return groupingPropertyValue == undefined;
                                                }}); 
                                                $model.SelectedItems = [{{items:[$data],key:groupingPropertyValue}}];
                                          }}
                                    }}
                                    else {{
                                        $model.SelectedItems = [];
                                    }}";

          }
        }
    }
}
