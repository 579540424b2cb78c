Namespace My.Resources

    ''' <summary>
    ''' The program's images and icons (Resources.resx), read as My.Resources.Resources.Name or
    ''' My.Resources.Name.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then resourceMan = New Global.System.Resources.ResourceManager("Fitness3.Resources", GetType(Resources).Assembly)
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _to() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("_to")
            End Get
        End Property

        Friend ReadOnly Property add_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("add_A")
            End Get
        End Property

        Friend ReadOnly Property add_client_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("add_client_A")
            End Get
        End Property

        Friend ReadOnly Property add_client_B() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("add_client_B")
            End Get
        End Property

        Friend ReadOnly Property add_day() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("add_day")
            End Get
        End Property

        Friend ReadOnly Property add_description() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("add_description")
            End Get
        End Property

        Friend ReadOnly Property add_edit_alternatives() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("add_edit_alternatives")
            End Get
        End Property

        Friend ReadOnly Property add_info() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("add_info")
            End Get
        End Property

        Friend ReadOnly Property add_note_D() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("add_note_D")
            End Get
        End Property

        Friend ReadOnly Property add_test_D() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("add_test_D")
            End Get
        End Property

        Friend ReadOnly Property add_tiny() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("add_tiny")
            End Get
        End Property

        Friend ReadOnly Property add_trainer_license() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("add_trainer_license")
            End Get
        End Property

        Friend ReadOnly Property add_unit() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("add_unit")
            End Get
        End Property

        Friend ReadOnly Property addeditcategories_91x29() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("addeditcategories_91x29")
            End Get
        End Property

        Friend ReadOnly Property addeditquestions_91x29() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("addeditquestions_91x29")
            End Get
        End Property

        Friend ReadOnly Property addl_details() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("addl_details")
            End Get
        End Property

        Friend ReadOnly Property addnetworklicenses_91x29() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("addnetworklicenses_91x29")
            End Get
        End Property

        Friend ReadOnly Property addtofavorites_63x35() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("addtofavorites_63x35")
            End Get
        End Property

        Friend ReadOnly Property alternativetests_63x35() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("alternativetests_63x35")
            End Get
        End Property

        Friend ReadOnly Property annotatechart_60x29() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("annotatechart_60x29")
            End Get
        End Property

        Friend ReadOnly Property auto_id_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("auto_id_A")
            End Get
        End Property

        Friend ReadOnly Property back_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("back_A")
            End Get
        End Property

        Friend ReadOnly Property bcc() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("bcc")
            End Get
        End Property

        Friend ReadOnly Property calculate_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("calculate_A")
            End Get
        End Property

        Friend ReadOnly Property calculate_exit_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("calculate_exit_A")
            End Get
        End Property

        Friend ReadOnly Property cancel_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("cancel_A")
            End Get
        End Property

        Friend ReadOnly Property cc() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("cc")
            End Get
        End Property

        Friend ReadOnly Property change_user() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("change_user")
            End Get
        End Property

        Friend ReadOnly Property chartannotation_63x35() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("chartannotation_63x35")
            End Get
        End Property

        Friend ReadOnly Property chooseBMRcalc_150x20() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("chooseBMRcalc_150x20")
            End Get
        End Property

        Friend ReadOnly Property choosetestdates_91x29() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("choosetestdates_91x29")
            End Get
        End Property

        Friend ReadOnly Property clear() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("clear")
            End Get
        End Property

        Friend ReadOnly Property clear_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("clear_A")
            End Get
        End Property

        Friend ReadOnly Property clear_A1() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("clear_A1")
            End Get
        End Property

        Friend ReadOnly Property client_nutri_goals() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("client_nutri_goals")
            End Get
        End Property

        Friend ReadOnly Property client_search_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("client_search_A")
            End Get
        End Property

        Friend ReadOnly Property copy_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("copy_A")
            End Get
        End Property

        Friend ReadOnly Property copy_program() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("copy_program")
            End Get
        End Property

        Friend ReadOnly Property copyday_60x29() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("copyday_60x29")
            End Get
        End Property

        Friend ReadOnly Property copyplantotemplate_91x29() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("copyplantotemplate_91x29")
            End Get
        End Property

        Friend ReadOnly Property custom_nutri_balance() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("custom_nutri_balance")
            End Get
        End Property

        Friend ReadOnly Property customactivitylevel_150x20() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("customactivitylevel_150x20")
            End Get
        End Property

        Friend ReadOnly Property customresults_63x35() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("customresults_63x35")
            End Get
        End Property

        Friend ReadOnly Property deactivate_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("deactivate_A")
            End Get
        End Property

        Friend ReadOnly Property delete_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("delete_A")
            End Get
        End Property

        Friend ReadOnly Property delete_client_plan() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("delete_client_plan")
            End Get
        End Property

        Friend ReadOnly Property delete_history() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("delete_history")
            End Get
        End Property

        Friend ReadOnly Property delete_info() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("delete_info")
            End Get
        End Property

        Friend ReadOnly Property delete_results_D() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("delete_results_D")
            End Get
        End Property

        Friend ReadOnly Property delete_unit() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("delete_unit")
            End Get
        End Property

        Friend ReadOnly Property delete_weight() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("delete_weight")
            End Get
        End Property

        Friend ReadOnly Property done_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("done_A")
            End Get
        End Property

        Friend ReadOnly Property down_arrow() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("down_arrow")
            End Get
        End Property

        Friend ReadOnly Property edit_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("edit_A")
            End Get
        End Property

        Friend ReadOnly Property edit_description() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("edit_description")
            End Get
        End Property

        Friend ReadOnly Property edit_info() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("edit_info")
            End Get
        End Property

        Friend ReadOnly Property edit_sel_plan() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("edit_sel_plan")
            End Get
        End Property

        Friend ReadOnly Property edit_unit() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("edit_unit")
            End Get
        End Property

        Friend ReadOnly Property edit_weight() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("edit_weight")
            End Get
        End Property

        Friend ReadOnly Property email_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("email_A")
            End Get
        End Property

        Friend ReadOnly Property email_D() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("email_D")
            End Get
        End Property

        Friend ReadOnly Property enter_history() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("enter_history")
            End Get
        End Property

        Friend ReadOnly Property enter_pop_norms_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("enter_pop_norms_A")
            End Get
        End Property

        Friend ReadOnly Property enter_weight() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("enter_weight")
            End Get
        End Property

        Friend ReadOnly Property ExporttoPDF() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("ExporttoPDF")
            End Get
        End Property

        Friend ReadOnly Property help_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("help_A")
            End Get
        End Property

        Friend ReadOnly Property help_D() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("help_D")
            End Get
        End Property

        Friend ReadOnly Property icon_add_client() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("icon_add_client")
            End Get
        End Property

        Friend ReadOnly Property icon_add_edit_exercise() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("icon_add_edit_exercise")
            End Get
        End Property

        Friend ReadOnly Property icon_add_edit_forms() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("icon_add_edit_forms")
            End Get
        End Property

        Friend ReadOnly Property icon_add_edit_goal() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("icon_add_edit_goal")
            End Get
        End Property

        Friend ReadOnly Property icon_add_edit_tests() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("icon_add_edit_tests")
            End Get
        End Property

        Friend ReadOnly Property icon_add_edit_topics() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("icon_add_edit_topics")
            End Get
        End Property

        Friend ReadOnly Property icon_client_history_scroll_() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("icon_client_history_scroll_")
            End Get
        End Property

        Friend ReadOnly Property icon_clientsearch() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("icon_clientsearch")
            End Get
        End Property

        Friend ReadOnly Property icon_exit() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("icon_exit")
            End Get
        End Property

        Friend ReadOnly Property icon_food() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("icon_food")
            End Get
        End Property

        Friend ReadOnly Property icon_help() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("icon_help")
            End Get
        End Property

        Friend ReadOnly Property icon_login() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("icon_login")
            End Get
        End Property

        Friend ReadOnly Property icon_logoff() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("icon_logoff")
            End Get
        End Property

        Friend ReadOnly Property icon_maintain_trainers() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("icon_maintain_trainers")
            End Get
        End Property

        Friend ReadOnly Property icon_maintainlists() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("icon_maintainlists")
            End Get
        End Property

        Friend ReadOnly Property icon_nutri_defaults_lemon_() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("icon_nutri_defaults_lemon_")
            End Get
        End Property

        Friend ReadOnly Property icon_plan() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("icon_plan")
            End Get
        End Property

        Friend ReadOnly Property icon_recipes_big_fork_() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("icon_recipes_big_fork_")
            End Get
        End Property

        Friend ReadOnly Property icon_save() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("icon_save")
            End Get
        End Property

        Friend ReadOnly Property icon_settings() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("icon_settings")
            End Get
        End Property

        Friend ReadOnly Property icon_todoolist() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("icon_todoolist")
            End Get
        End Property

        Friend ReadOnly Property logos_63x35() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("logos_63x35")
            End Get
        End Property

        Friend ReadOnly Property modify_54x20() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("modify_54x20")
            End Get
        End Property

        Friend ReadOnly Property new_program_B() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("new_program_B")
            End Get
        End Property

        Friend ReadOnly Property next_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("next_A")
            End Get
        End Property

        Friend ReadOnly Property OBVETRA_assessment_32() As System.Drawing.Icon
            Get
                Return ResourceManager.GetObject("OBVETRA_assessment_32")
            End Get
        End Property

        Friend ReadOnly Property OBVETRA_Exercise_button() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("OBVETRA_Exercise_button")
            End Get
        End Property

        Friend ReadOnly Property OBVETRA_nutrition_assessment_32() As System.Drawing.Icon
            Get
                Return ResourceManager.GetObject("OBVETRA_nutrition_assessment_32")
            End Get
        End Property

        Friend ReadOnly Property OBVETRA_nutriton_32() As System.Drawing.Icon
            Get
                Return ResourceManager.GetObject("OBVETRA_nutriton_32")
            End Get
        End Property

        Friend ReadOnly Property ok_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("ok_A")
            End Get
        End Property

        Friend ReadOnly Property perform_physiologic_test() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("perform_physiologic_test")
            End Get
        End Property

        Friend ReadOnly Property perform_selected_tests() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("perform_selected_tests")
            End Get
        End Property

        Friend ReadOnly Property print_D() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("print_D")
            End Get
        End Property

        Friend ReadOnly Property print_fitness_report() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("print_fitness_report")
            End Get
        End Property

        Friend ReadOnly Property print_nutrition_booklet() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("print_nutrition_booklet")
            End Get
        End Property

        Friend ReadOnly Property print_physiologic_test_booklet() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("print_physiologic_test_booklet")
            End Get
        End Property

        Friend ReadOnly Property print_reports() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("print_reports")
            End Get
        End Property

        Friend ReadOnly Property print_selected() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("print_selected")
            End Get
        End Property

        Friend ReadOnly Property printworksheet_60x29() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("printworksheet_60x29")
            End Get
        End Property

        Friend ReadOnly Property pyramid_results() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("pyramid_results")
            End Get
        End Property

        Friend ReadOnly Property randomizedays_60x29() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("randomizedays_60x29")
            End Get
        End Property

        Friend ReadOnly Property re_calculate() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("re_calculate")
            End Get
        End Property

        Friend ReadOnly Property reactivate_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("reactivate_A")
            End Get
        End Property

        Friend ReadOnly Property record_ex_results_B() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("record_ex_results_B")
            End Get
        End Property

        Friend ReadOnly Property references_91x29() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("references_91x29")
            End Get
        End Property

        Friend ReadOnly Property remove_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("remove_A")
            End Get
        End Property

        Friend ReadOnly Property remove_day() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("remove_day")
            End Get
        End Property

        Friend ReadOnly Property remove_exercise_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("remove_exercise_A")
            End Get
        End Property

        Friend ReadOnly Property remove_exercise_E() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("remove_exercise_E")
            End Get
        End Property

        Friend ReadOnly Property remove_plan() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("remove_plan")
            End Get
        End Property

        Friend ReadOnly Property remove_test_E() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("remove_test_E")
            End Get
        End Property

        Friend ReadOnly Property remove_tiny() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("remove_tiny")
            End Get
        End Property

        Friend ReadOnly Property removetest_91x29() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("removetest_91x29")
            End Get
        End Property

        Friend ReadOnly Property retest_client_B() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("retest_client_B")
            End Get
        End Property

        Friend ReadOnly Property save_exit_check() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("save_exit_check")
            End Get
        End Property

        Friend ReadOnly Property save_program_custom() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("save_program_custom")
            End Get
        End Property

        Friend ReadOnly Property save_results_custom() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("save_results_custom")
            End Get
        End Property

        Friend ReadOnly Property search() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("search")
            End Get
        End Property

        Friend ReadOnly Property search_for_client() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("search_for_client")
            End Get
        End Property

        Friend ReadOnly Property select_all_test_E() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("select_all_test_E")
            End Get
        End Property

        Friend ReadOnly Property select_client_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("select_client_A")
            End Get
        End Property

        Friend ReadOnly Property select_exercise_E() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("select_exercise_E")
            End Get
        End Property

        Friend ReadOnly Property select_food() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("select_food")
            End Get
        End Property

        Friend ReadOnly Property select_plan() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("select_plan")
            End Get
        End Property

        Friend ReadOnly Property select_recipe() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("select_recipe")
            End Get
        End Property

        Friend ReadOnly Property select_test_E() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("select_test_E")
            End Get
        End Property

        Friend ReadOnly Property selecttest_91x29() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("selecttest_91x29")
            End Get
        End Property

        Friend ReadOnly Property set_pyramids() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("set_pyramids")
            End Get
        End Property

        Friend ReadOnly Property setdefault_63x35() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("setdefault_63x35")
            End Get
        End Property

        Friend ReadOnly Property settings_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("settings_A")
            End Get
        End Property

        Friend ReadOnly Property up_arrow() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("up_arrow")
            End Get
        End Property

        Friend ReadOnly Property use_exercise_expert_159x36() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("use_exercise_expert_159x36")
            End Get
        End Property

        Friend ReadOnly Property usestandardactivity_175x20() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("usestandardactivity_175x20")
            End Get
        End Property

        Friend ReadOnly Property vary_program() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("vary_program")
            End Get
        End Property

        Friend ReadOnly Property view_alternatives_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("view_alternatives_A")
            End Get
        End Property

        Friend ReadOnly Property view_D() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("view_D")
            End Get
        End Property

        Friend ReadOnly Property view_edit_history() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("view_edit_history")
            End Get
        End Property

        Friend ReadOnly Property view_edit_plan() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("view_edit_plan")
            End Get
        End Property

        Friend ReadOnly Property view_edit_results_D() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("view_edit_results_D")
            End Get
        End Property

        Friend ReadOnly Property view_edit_test_D() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("view_edit_test_D")
            End Get
        End Property

        Friend ReadOnly Property View_exercises_A() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("View_exercises_A")
            End Get
        End Property

        Friend ReadOnly Property view_selected() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("view_selected")
            End Get
        End Property

        Friend ReadOnly Property viewpopnorrms_63x35() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("viewpopnorrms_63x35")
            End Get
        End Property

        Friend ReadOnly Property viewworksheet_60x29() As System.Drawing.Bitmap
            Get
                Return ResourceManager.GetObject("viewworksheet_60x29")
            End Get
        End Property

    End Module

End Namespace
