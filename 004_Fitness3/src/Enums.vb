''' <summary>
''' Licence module numbers (CSecurity.GetModule) checked by the Tasks buttons.
''' </summary>
Public Enum ModuleCode As Short
    FITNESS = 15
    NUTR = 17
End Enum

''' <summary>
''' Licence module numbers (CSecurity.GetModule) checked by the toolbar tools: 15 fitness and
''' exercise, 17 nutrition, 18 diet history.
''' </summary>
Public Enum SecurityModuleEnum As Short
    UpgradeToPros = 15
    Nutrition = 17
    NutritionPro = 18
End Enum

''' <summary>
''' NutDef.NutId of the nutrients the meal plan and diet history totals show (CNuts.GetString).
''' </summary>
Public Enum MainNuts As Short
    Protein = 203
    Fat = 204
    Carbs = 205
    Calories = 208
    Fiber = 291
    Sodium = 307
    Cholesterol = 601
    SatFat = 606
End Enum
